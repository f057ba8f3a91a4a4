' Edits one of six answers for a region of a 19x19 board held in MyT, shown modally through 输入解答,
' which returns is修改过. Load builds the board image and then draws answer 1. Clicking an empty
' point adds that point to the current answer. Toolbar button 3 decrements Zs and toolbar button 5
' calls 换数HB. Every change goes through 列表, which refills a board array from MyT and repaints only
' the points that differ from My备份G.
Imports 讲义输入.Yu.YuClass
Imports System.Drawing.Bitmap
Imports System.Drawing
Imports System.Math
Imports 讲义输入.Tu.图片处理
Public Class Form死活解答输入

    Private MySize As UInteger
    Private My棋盘大小 As UInteger
    Private My起点, My终点 As Point
    Private MyQP As OBRONO.F棋盘

    ''' <summary>
    ''' Holds the value last drawn at each point, so 重画 repaints only changes. Indices 1..19 are
    ''' used, and all start at 0 to match the empty board drawn in 界面准备.
    ''' </summary>
    Private My备份G(19, 19) As Integer
    ''' <summary>
    ''' Load resets this after its first 列表. Only later 列表 calls set it, so switching answers with
    ''' the radio buttons alone returns False.
    ''' </summary>
    Private is修改过 As Boolean = False
    ''' <summary>
    ''' Answer number 1..6, mapped to RadioButton1..6. Values above 5 check RadioButton6.
    ''' </summary>
    Private 当前解答号 As Integer
    Private MyT As OBRONO.一个棋盘类

    ''' <summary>
    ''' Sizes each point from the longer side of the region, inclusive. For example, a region 10
    ''' wide and 13 tall on a 1080-pixel screen gives L=13, and 1080*0.85/13=70.6 rounds to 71.
    ''' </summary>
    Private Function 自动确定棋子像素() As Integer
        Dim L As Integer
        If My终点.Y - My起点.Y > My终点.X - My起点.X Then
            L = My终点.Y - My起点.Y + 1
        Else
            L = My终点.X - My起点.X + 1
        End If
        Return 全局变量Screen.Y * 0.85 / L
    End Function

    ''' <summary>
    ''' 界面准备 must run first because 列表 draws into the image it creates. The flag is reset afterwards
    ''' because 列表 sets it.
    ''' </summary>
    Private Sub Form解答输入_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call 界面准备()
        当前解答号 = 1
        Call 列表()
        is修改过 = False
    End Sub

    Private Sub 界面准备()
        My棋盘大小 = MyT.Size
        My起点 = New Point(MyT.起步P.X, MyT.起步P.Y)
        My终点 = New Point(MyT.结束P.X, MyT.结束P.Y)
        MySize = 自动确定棋子像素()
        Dim bm As New Bitmap(My.Resources.bb0)
        ' The background is scaled to MySize*20 pixels each way, for example 1420x1420 when MySize
        ' is 71.
        PictureBox1.Image = 放大方形体宽(放大方形体高(bm, MySize * 20), MySize * 20)
        bm.Dispose()
        MyQP = New OBRONO.F棋盘(MySize, My棋盘大小, My起点, My终点)
        MyQP.is电脑屏幕 = True
        MyQP.换棋盘(2)
        MyQP.HQPNew_(PictureBox1)
        PictureBox1.Refresh()

        Dim Hight As Integer = PictureBox1.Height + 35            ' 加上标题条
        Me.Size = New Point(PictureBox1.Width + 40 + ToolStrip1.Width, Hight)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Location = 定位在屏幕中央(Me.Width, Me.Height)

        PictureBox1.Location = New Point(0, 0)

        ' The toolbar sits 10 px right of the board, and Panel1 goes below it with a 20 px gap.
        ToolStrip1.Location = New Point(PictureBox1.Width + 10 + PictureBox1.Left, PictureBox1.Top + 10)
        Panel1.Left = ToolStrip1.Left
        Panel1.Top = ToolStrip1.Top + ToolStrip1.Height + 20
    End Sub

    ''' <summary>
    ''' For each changed point inside the region, a nonzero old value is first redrawn with 0, then
    ''' the new value is drawn. My备份G copies every point, including those outside the region.
    ''' </summary>
    Private Sub 重画(ByVal Lsg As Integer(,))
        Dim g As System.Drawing.Graphics = Graphics.FromImage(PictureBox1.Image)
        For x_ As Integer = 1 To 19
            For y_ As Integer = 1 To 19
                If Is界内(x_, y_) And My备份G(x_, y_) <> Lsg(x_, y_) Then
                    If My备份G(x_, y_) <> 0 Then
                        MyQP.画一子(New Point(x_, y_), g, 0)
                    End If
                    MyQP.画一子(New Point(x_, y_), g, Lsg(x_, y_))
                End If
                My备份G(x_, y_) = Lsg(x_, y_)
            Next y_
        Next x_
        g.Dispose()
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Inclusive bounds check against My起点 and My终点.
    ''' </summary>
    Private Function Is界内(ByVal xi As Integer, ByVal yi As Integer) As Boolean
        If xi < My起点.X Then Return False
        If xi > My终点.X Then Return False
        If yi < My起点.Y Then Return False
        If yi > My终点.Y Then Return False
        Return True
    End Function

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub 列表()
        Dim Lsg(19, 19) As Integer
        ' Fills a fresh array with the current answer at its Zs value.
        MyT.带回某解答某手显示用棋盘(当前解答号, MyT.死活解答.解答(当前解答号).Zs, Lsg)
        Call 重画(Lsg)
        is修改过 = True
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Dim p1 As Point = New Point()

        ' Converts the mouse pixel to a cut pixel point, then to a board point, both through MyQP.
        p1 = MyQP.切割像素Point全像素Point(New Point(e.X, e.Y))
        Dim p_ As Point = MyQP.像素PointTo棋盘Point(p1)
        ' Clicks on a point that is already drawn nonzero are ignored.
        If My备份G(p_.X, p_.Y) = 0 Then
            MyT.死活解答.解答(当前解答号).添加(p_.X, p_.Y)
            Call 列表()
        End If
    End Sub

    ''' <summary>
    ''' Redraws like 列表 but leaves is修改过 unchanged, then checks the radio button for 当前解答号.
    ''' </summary>
    Private Sub 解答棋盘初始()
        Dim Lsg(19, 19) As Integer
        MyT.带回某解答某手显示用棋盘(当前解答号, MyT.死活解答.解答(当前解答号).Zs, Lsg)
        Call 重画(Lsg)
        Select Case 当前解答号
            Case 1
                Me.RadioButton1.Checked = True
            Case 2
                Me.RadioButton2.Checked = True
            Case 3
                Me.RadioButton3.Checked = True
            Case 4
                Me.RadioButton4.Checked = True
            Case 5
                Me.RadioButton5.Checked = True
            Case Else
                Me.RadioButton6.Checked = True
        End Select
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' The check keeps Zs from going below 0.
        If MyT.死活解答.解答(当前解答号).Zs <> 0 Then
            MyT.死活解答.解答(当前解答号).Zs -= 1
            Call 列表()
        End If
    End Sub

    ''' <summary>
    ''' Relies on MyT having been set by an earlier call of the other overload, because Load reads
    ''' MyT.
    ''' </summary>
    Public Function 输入解答() As Boolean
        Me.ShowDialog()
        Return is修改过
    End Function

    Public Function 输入解答(ByVal T As OBRONO.一个棋盘类) As Boolean
        MyT = T
        Me.ShowDialog()
        Return is修改过
    End Function

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        当前解答号 = 1
        Call 解答棋盘初始()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        当前解答号 = 2
        Call 解答棋盘初始()
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged

    End Sub

    Private Sub RadioButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        当前解答号 = 3
        Call 解答棋盘初始()
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

    End Sub

    Private Sub RadioButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        当前解答号 = 4
        Call 解答棋盘初始()
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged

    End Sub

    Private Sub RadioButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        当前解答号 = 5
        Call 解答棋盘初始()
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged

    End Sub

    Private Sub RadioButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
        当前解答号 = 6
        Call 解答棋盘初始()
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Changes MyT, so the form is marked modified before the redraw.
        MyT.换数HB()
        is修改过 = True
        Call 列表()
    End Sub

End Class
