''' <summary>
''' Shows a choice problem. The learner clicks the marked points; a wrong one fails, and choosing
''' every right one wins. A win or fail animation is then played over the board.
''' </summary>
Public Class Form选择题示范

    Dim MySize As UInt32
    Dim My棋盘大小 As UInt32
    Dim My起点 As Point
    Dim My终点 As Point
    Dim MyQP As OBRONO.F棋盘

    Dim My备份G(19, 19) As Integer
    Dim MyT As OBRONO.一个棋盘类

    ''' <summary>
    ''' The points chosen so far.
    ''' </summary>
    Dim MyJd As New OBRONO.纯棋串
    Dim My笑脸P As New Point(0, 0)
    Dim MyZz As Integer

    Dim MyPic备份 As Bitmap

    ''' <summary>
    ''' Clicks are ignored in mode 4. In modes 2 and 3, the next click restarts the problem.
    ''' </summary>
    Dim MyMode As Integer = 1 '1 为正常可以选择，2为胜利画面播完了 3 失败画面播完了，4 播放动画

    ''' <summary>
    ''' Divides 85% of the screen height by the longer side of the shown window, counted in points.
    ''' </summary>
    Private Function 自动确定棋子像素() As Integer

        If My终点.Y - My起点.Y > My终点.X - My起点.X Then
            自动确定棋子像素 = My终点.Y - My起点.Y + 1
        Else
            自动确定棋子像素 = My终点.X - My起点.X + 1
        End If
        自动确定棋子像素 = CInt(Yu.YuClass.全局变量Screen.Y * 0.85 / 自动确定棋子像素)
    End Function

    Private Sub Form选择题示范_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        界面准备()
        重来_选择()
    End Sub

    ''' <summary>
    ''' The board image is cloned before the animation starts, so every frame is drawn over a clean
    ''' board. A click in mode 2 or 3 restores this clone without the overlay.
    ''' </summary>
    Sub 播放胜利()
        MyZz = -1
        MyPic备份 = DirectCast(PictureBox1.Image.Clone(), Bitmap)
        MyMode = 4
        Timer1.Start()
    End Sub

    Sub 播放失败()
        MyZz = -1
        MyPic备份 = DirectCast(PictureBox1.Image.Clone(), Bitmap)
        MyMode = 4
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' MyT has to be set before ShowDialog, because the Load handler reads it.
    ''' </summary>
    Sub 开始(ByVal T As OBRONO.一个棋盘类)
        MyT = T
        ShowDialog()
    End Sub

    Private Sub 界面准备()

        My棋盘大小 = CUInt(MyT.Size)

        My起点 = New Point(MyT.起步P.X, MyT.起步P.Y)
        My终点 = New Point(MyT.结束P.X, MyT.结束P.Y)
        MySize = CUInt(自动确定棋子像素())

        Dim bmp As New Bitmap(My.Resources.bb0)

        ' Both sides of the board image are scaled to 20 points' worth of pixels.
        PictureBox1.Image = Tu.图片处理.放大方形体宽(Tu.图片处理.放大方形体高(bmp, CInt(MySize * 20)), CInt(MySize * 20))

        MyQP = New OBRONO.F棋盘(CInt(MySize), CInt(My棋盘大小), My起点, My终点)
        MyQP.is电脑屏幕 = True
        MyQP.换棋盘(2)
        MyQP.HQPNew_(PictureBox1)

        PictureBox1.Refresh()
        Dim lc As Integer
        lc = PictureBox1.Height + 35
        Size = New Size(PictureBox1.Width + 20, lc)
        PictureBox1.Location = New Point(0, 0)

        Location = Yu.YuClass.定位在屏幕中央(Width, Height)

        ' Sits horizontally centred over Form讲义演示's picture box, as the life-and-death window
        ' does.
        Left = CInt(My.Forms.Form讲义演示.PictureBox1.Left + (My.Forms.Form讲义演示.PictureBox1.Width - Width) / 2 + My.Forms.Form讲义演示.Left)
    End Sub

    ''' <summary>
    ''' Only points inside the shown window whose value changed are redrawn. An occupied point is
    ''' cleared before the new value is drawn on it.
    ''' </summary>
    Private Sub 重画(ByVal kgg(,) As Integer)
        ' Working on a separate copy lets 重画(My备份G) still find changes, namely the face cells
        ' set by 笑脸替换.
        Dim bin(19, 19) As Integer
        笑脸替换(bin, kgg)

        Dim g As Graphics = Graphics.FromImage(PictureBox1.Image)
        Dim i As Integer
        Dim j As Integer
        For i = 1 To 19
            For j = 1 To 19
                If Is界内(i, j) And My备份G(i, j) <> bin(i, j) Then
                    If My备份G(i, j) <> 0 Then
                        MyQP.画一子(New Point(i, j), g, 0)
                    End If
                    MyQP.画一子(New Point(i, j), g, bin(i, j))
                End If
                My备份G(i, j) = bin(i, j)
            Next
        Next

        PictureBox1.Refresh()
    End Sub

    Private Function Is界内(ByVal xi As Integer, ByVal yi As Integer) As Boolean
        If xi < My起点.X Then Return False
        If xi > My终点.X Then Return False
        If yi < My起点.Y Then Return False
        If yi > My终点.Y Then Return False
        Return True
    End Function

    Private Sub 失败()
        ' The pair of faces for a failure is the reverse of the pair for a win.
        If MyT.HB = 1 Then
            My笑脸P.X = 3
            My笑脸P.Y = 1
        Else
            My笑脸P.X = 1
            My笑脸P.Y = 3
        End If
        重画(My备份G)

        Yu.动画音效.播放失败()
        播放失败()
    End Sub

    Private Sub 胜利()
        If MyT.HB = 1 Then
            My笑脸P.X = 1
            My笑脸P.Y = 3
        Else
            My笑脸P.X = 3
            My笑脸P.Y = 1
        End If
        重画(My备份G)

        Yu.动画音效.播放胜利()
        播放胜利()
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown

        If MyMode = 4 Then
            Exit Sub
        End If
        If MyMode <> 1 Then
            ' Puts back the board as it was before the animation overlay.
            PictureBox1.Image = MyPic备份
            My笑脸P = New Point(0, 0)
            重来_选择()
            MyMode = 1
            Exit Sub
        End If

        Dim P As New Point
        P = MyQP.切割像素Point全像素Point(New Point(e.X, e.Y))
        Dim Pgg As Point = MyQP.像素PointTo棋盘Point(P)
        ' Only the marked points count, each once.
        If Not MyT.选择解答.is正解误解(Pgg.X, Pgg.Y) Then Exit Sub
        If MyJd.IsHave(Pgg.X, Pgg.Y) Then Exit Sub

        MyJd.添加(Pgg.X, Pgg.Y)
        列表_选择()
        Select Case MyT.选择解答.匹配解答OK(MyJd)
            Case -1
                失败()
            Case 1
                胜利()
        End Select

    End Sub

    Private Sub 重来_选择()
        MyJd = New OBRONO.纯棋串
        Dim kgg(19, 19) As Integer
        MyT.带回选择出题棋盘(kgg)
        重画(kgg)
    End Sub

    Private Sub 列表_选择()
        Dim kgg(19, 19) As Integer
        MyT.带回选择做题时部分正解棋盘(MyJd, kgg)
        重画(kgg)
    End Sub

    Sub 笑脸替换(ByVal Kgg(,) As Integer, ByVal OldG(,) As Integer)

        Dim i As Integer
        Dim j As Integer
        For i = 1 To MyT.Size
            For j = 1 To MyT.Size
                Kgg(i, j) = OldG(i, j)
            Next
        Next

        ' Plain stones of QP(3) and QP(4) become faces; answer points keep their marks.
        For x As Integer = 1 To MyT.QP(3).Zs
            If Kgg(MyT.QP(3).X(x), MyT.QP(3).Y(x)) = -99 Then
                Kgg(MyT.QP(3).X(x), MyT.QP(3).Y(x)) = CInt(MyT.计算笑脸数值(1, My笑脸P.X))
            End If
        Next

        For x As Integer = 1 To MyT.QP(4).Zs
            If Kgg(MyT.QP(4).X(x), MyT.QP(4).Y(x)) = -100 Then
                Kgg(MyT.QP(4).X(x), MyT.QP(4).Y(x)) = CInt(MyT.计算笑脸数值(-1, My笑脸P.Y))
            End If
        Next

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        MyZz += 1

        ' Frames 0 to 9, ten frames at 200 ms, before mode 2 is set.
        If MyZz > 9 Then
            Timer1.Stop()
            MyMode = 2
            Exit Sub
        Else
            PictureBox1.Image = CType(MyPic备份.Clone, Image)

            Dim g As Graphics = Graphics.FromImage(PictureBox1.Image)
            Dim sFn As String = Amain.MyQjF.胜利动画目录文件名 & MyZz.ToString & ".png"
            Dim Bmp As New Bitmap(sFn.Replace("\", "/"))

            Dim iX, iY As Double
            iX = (PictureBox1.Width - Bmp.Width) * 0.5
            iY = (PictureBox1.Height - Bmp.Height) * 0.5
            g.DrawImage(Bmp, New Rectangle(CInt(iX), CInt(iY), Bmp.Width, Bmp.Height), New Rectangle(0, 0, Bmp.Width, Bmp.Height), GraphicsUnit.Pixel)
            g.Dispose() : Bmp.Dispose()
            PictureBox1.Refresh()
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        MyZz += 1

        ' Frames 0 to 5, six frames at 200 ms, before mode 3 is set.
        If MyZz > 5 Then
            Timer2.Stop()
            MyMode = 3
            Exit Sub
        Else
            PictureBox1.Image = CType(MyPic备份.Clone, Image)

            Dim g As Graphics = Graphics.FromImage(PictureBox1.Image)
            Dim sFn As String = Amain.MyQjF.失败动画目录文件名 & MyZz.ToString & ".png"
            Dim Bmp As New Bitmap(sFn.Replace("\", "/"))

            Dim iX, iY As Double
            iX = (PictureBox1.Width - Bmp.Width) * 0.5
            iY = (PictureBox1.Height - Bmp.Height) * 0.5
            g.DrawImage(Bmp, New Rectangle(CInt(iX), CInt(iY), Bmp.Width, Bmp.Height), New Rectangle(0, 0, Bmp.Width, Bmp.Height), GraphicsUnit.Pixel)
            g.Dispose() : Bmp.Dispose()
            PictureBox1.Refresh()
        End If

    End Sub

End Class
