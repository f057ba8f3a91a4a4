''' <summary>
''' A dialog for free stone placement: 开始 copies the given board, replays the first H points of
''' QP(1) into MyJd, sizes the board to the screen and then blocks in ShowDialog. A left click on an
''' empty point appends it to MyJd, and a right click drops the last one. Every change goes through
''' 列表, which asks the board object for a 19×19 grid. 重画 then redraws only the cells that differ
''' from My备份G, the grid drawn last.
''' </summary>
Public Class Form自由落子示范

    Dim MySize As UInt32
    Dim My棋盘大小 As UInt32
    Dim My起点 As Point
    Dim My终点 As Point
    Dim MyQP As OBRONO.F棋盘
    Dim My备份G(19, 19) As Integer
    Dim MyT As OBRONO.一个棋盘类

    Dim MyJd As New OBRONO.纯棋串
    Dim MyStartH As Integer

    Private Function 自动确定棋子像素() As Integer

        ' Uses the longer side of the window. For example, points 1 to 19 across and 1 to 10 down
        ' give 19, and a screen 1000 pixels high then gives CInt(850 / 19) = 45 pixels per point.
        If My终点.Y - My起点.Y > My终点.X - My起点.X Then
            自动确定棋子像素 = My终点.Y - My起点.Y + 1
        Else
            自动确定棋子像素 = My终点.X - My起点.X + 1
        End If
        自动确定棋子像素 = CInt(Yu.YuClass.全局变量Screen.Y * 0.85 / 自动确定棋子像素)
    End Function

    Private Sub Form自由落子示范_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Sub 开始(ByVal T As OBRONO.一个棋盘类, ByVal H As Integer)

        MyT = New OBRONO.一个棋盘类
        MyT = T.Copy
        MyT.HB = T.HB

        Dim bb As Boolean = False
        ' The parity of QP(28).Zs is taken before 数成子 runs. An odd count then calls 换数HB once
        ' afterwards.
        If MyT.QP(28).Zs Mod 2 = 1 Then
            bb = True

        End If


        MyT.数成子()
        If bb Then MyT.换数HB()


        MyStartH = H

        界面准备()
        重来()


        ' Modal, so 开始 returns only after the form closes.
        Me.ShowDialog()
    End Sub
    Private Sub 重来()

        MyJd = MyT.QP(1).Copy
        Dim i As Integer
        For i = 1 To MyStartH
            MyJd.添加(MyT.QP(1).X(i), MyT.QP(1).Y(i))
        Next
        列表()
    End Sub
    Private Sub 列表()

        Dim kgg(19, 19) As Integer
        MyT.带回棋盘Kgg_采用传入棋串(MyJd, kgg)
        重画(kgg)

    End Sub

    Private Sub 界面准备()

        My棋盘大小 = CUInt(MyT.Size)

        My起点 = New Point(MyT.起步P.X, MyT.起步P.Y)
        My终点 = New Point(MyT.结束P.X, MyT.结束P.Y)
        MySize = CUInt(自动确定棋子像素())

        Dim bmp As New Bitmap(My.Resources.bb0)

        ' The background is stretched to 20 point widths on each side.
        PictureBox1.Image = Tu.图片处理.放大方形体宽(Tu.图片处理.放大方形体高(bmp, CInt(MySize * 20)), CInt(MySize * 20))

        MyQP = New OBRONO.F棋盘(CInt(MySize), CInt(My棋盘大小), My起点, My终点)
        MyQP.is电脑屏幕 = True
        MyQP.换棋盘(1)
        MyQP.HQPNew_(PictureBox1)

        PictureBox1.Refresh()
        Dim lc As Integer
        lc = PictureBox1.Height + 35
        ' The size is taken from the picture box, so it must follow HQPNew_.
        Size = New Size(PictureBox1.Width + 20, lc)
        PictureBox1.Location = New Point(0, 0)

        Location = Yu.YuClass.定位在屏幕中央(Width, Height)

    End Sub

    Private Sub 重画(ByVal Lsg(,) As Integer)

        Dim g As Graphics = Graphics.FromImage(PictureBox1.Image)
        Dim i As Integer
        Dim j As Integer
        For i = 1 To 19
            For j = 1 To 19 '缺棋段时重画

                ' My备份G starts at all zeros, so the first pass draws every nonzero cell. An
                ' occupied cell is cleared with 0 before its new value is drawn. Cells outside the
                ' window are recorded but never drawn.
                If Is界内(i, j) And My备份G(i, j) <> Lsg(i, j) Then

                    If My备份G(i, j) <> 0 Then
                        MyQP.画一子(New Point(i, j), g, 0)
                    End If
                    MyQP.画一子(New Point(i, j), g, Lsg(i, j))
                End If
                My备份G(i, j) = Lsg(i, j)
            Next
        Next

        g.Dispose()
        PictureBox1.Refresh()
    End Sub

    Private Function Is界内(ByVal xi As Integer, ByVal yi As Integer) As Boolean
        If xi < My起点.X Then Return False
        If xi > My终点.X Then Return False
        If yi < My起点.Y Then Return False
        If yi > My终点.Y Then Return False
        Return True
    End Function

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown


        Dim P As New Point
        P = MyQP.切割像素Point全像素Point(New Point(e.X, e.Y))
        Dim Pgg As Point = MyQP.像素PointTo棋盘Point(P)

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Clicking a cell that is already drawn adds nothing. It only calls 换数HB and redraws.
            If My备份G(Pgg.X, Pgg.Y) <> 0 Then
                MyT.换数HB()
                列表()
                Exit Sub

            End If
            MyJd.添加(Pgg.X, Pgg.Y)
        Else
            ' Lowering Zs drops the last point. At zero points this does nothing.
            If MyJd.Zs < 1 Then Exit Sub
            MyJd.Zs -= 1
        End If

        列表()

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub


End Class
