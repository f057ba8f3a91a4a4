' Lets the user place and take back stones on a board object handed in by 输入落子, shows it in a
' modal dialog and reports whether anything changed. 界面准备 sizes each point from the screen height
' and the board's corners, then builds the F棋盘 renderer over PictureBox1. 重画 repaints only the
' points that differ from My备份G. Clicks and toolbar buttons edit MyT.QP(1) and call 重画, so MyT
' must be set before 界面准备 runs.
Imports System.Drawing


Public Class Form落子输入
    Private MySize As UInt32
    Private My棋盘大小 As UInt32
    Private My起点 As Point
    Private My终点 As Point
    Private MyQP As OBRONO.F棋盘
    ''' <summary>
    ''' Holds the last painted value of each point, indexed 1 to 19 on both axes. 重画 compares
    ''' against it so only changes are drawn, and clicks treat 0 here as an empty point.
    ''' </summary>
    Private My备份G(19, 19) As Integer
    Private is修改过 As Boolean = False
    Private MyT As OBRONO.一个棋盘类
    ''' <summary>
    ''' The longer side of the shown region sets the size: corners (1,1) and (19,19) give 19 points,
    ''' so a 1080-pixel-high screen gives 1080*0.85/19 ≈ 48.3, stored as 48.
    ''' </summary>
    Private Function 自动确定棋子像素() As Integer
        Dim 格子数 As Integer
        If My终点.Y - My起点.Y > My终点.X - My起点.X Then
            格子数 = My终点.Y - My起点.Y + 1
        Else
            格子数 = My终点.X - My起点.X + 1
        End If

        自动确定棋子像素 = Yu.YuClass.全局变量Screen.Y * 0.85 / 格子数
    End Function
    Private Sub 界面准备()
        My棋盘大小 = MyT.Size
        My起点 = New Point(MyT.起步P.X, MyT.起步P.Y)
        My终点 = New Point(MyT.结束P.X, MyT.结束P.Y)
        MySize = 自动确定棋子像素()

        Dim 添加图 As New System.Drawing.Bitmap(My.Resources.bb0)
        Me.PictureBox1.Image = Tu.图片处理.放大方形体宽(Tu.图片处理.放大方形体高(添加图, MySize * 20), MySize * 20)
        '+++++++++++++++++++++++++++++++++++++++++++
        MyQP = New OBRONO.F棋盘(MySize, My棋盘大小, My起点, My终点)
        MyQP.is电脑屏幕 = True
        MyQP.HQPNew_(Me.PictureBox1)
        Me.PictureBox1.Refresh()

        Dim hei As Integer
        hei = PictureBox1.Height + 35
        Me.Size = New Point(PictureBox1.Width + Me.ToolStrip1.Width + 15, hei)

        Me.Location = New Point(0, 0)

        Me.Location = Yu.YuClass.定位在屏幕中央(Me.Width, Me.Height)
        Me.PictureBox1.Location = New Point(0, 0)

    End Sub

    Private Sub 重画()
        Dim gg_(19, 19) As Integer
        MyT.带回棋盘Kgg_含落子(gg_, MyT.QP(1).Zs)
        Dim cg As Graphics
        cg = System.Drawing.Graphics.FromImage(Me.PictureBox1.Image)
        For x As Integer = 1 To 19
            For y As Integer = 1 To 19
                ' A changed point is first painted with 0 if it held something, then with its new
                ' value. Points outside the shown region are skipped but still recorded below.
                If Is界内(x, y) And My备份G(x, y) <> gg_(x, y) Then
                    If My备份G(x, y) <> 0 Then MyQP.画一子(New Point(x, y), cg, 0)
                    MyQP.画一子(New Point(x, y), cg, gg_(x, y))
                End If
                My备份G(x, y) = gg_(x, y)
            Next y
        Next
        cg.Dispose()
        PictureBox1.Refresh()
    End Sub
    Private Function Is界内(ByVal xi As Integer, ByVal yi As Integer) As Boolean
        If xi < My起点.X Then Is界内 = False : Exit Function
        If xi > My终点.X Then Is界内 = False : Exit Function
        If yi < My起点.Y Then Is界内 = False : Exit Function
        If yi > My终点.Y Then Is界内 = False : Exit Function
        Is界内 = True
    End Function
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Dim t As Point
        t = New Point
        t = MyQP.切割像素Point全像素Point(New Point(e.X, e.Y))
        Dim n As Point
        n = MyQP.像素PointTo棋盘Point(t)
        ' Only an empty point accepts a stone, so clicking an occupied point does nothing.
        If My备份G(n.X, n.Y) = 0 Then
            MyT.QP(1).添加(n.X, n.Y)
            重画()
            is修改过 = True
        End If
    End Sub
    Public Function 输入落子(ByVal T As OBRONO.一个棋盘类) As Boolean
        MyT = T
        界面准备()
        For x As Integer = 1 To 19
            For y As Integer = 1 To 19
                My备份G(x, y) = 0
            Next
        Next
        重画()
        ' Reset after the first paint so the result reflects only edits made while the dialog is
        ' open.
        is修改过 = False
        ShowDialog()
        输入落子 = is修改过
    End Function



    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Stops at zero, and 重画 then erases whatever the reduced state no longer contains.
        If MyT.QP(1).Zs <> 0 Then
            MyT.QP(1).Zs = MyT.QP(1).Zs - 1
            is修改过 = True
            重画()
        End If

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        MyT.换数HB()
        is修改过 = True
        重画()
    End Sub

    Private Sub Form落子输入_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

End Class
