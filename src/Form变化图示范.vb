' Shows a board position replayed step by step inside a fixed rectangular window of the board. 开始
' takes the board object, sizes the picture and the form from the window's span, clears the cached
' grid and shows the form modally at step 0. Each change to the step counter MyZZ calls 重画, which
' asks the board object for the grid at that step and repaints only the points whose value differs
' from the cached copy. Mouse clicks and toolbar buttons move the counter forwards, backwards, to
' the start or to the end.
Imports System.Windows.Forms
Public Class Form变化图示范
    Private MySize As UInteger
    Private My棋盘大小 As UInteger
    Private My起点 As Point
    Private My终点 As Point
    Private MyQP As OBRONO.F棋盘
    ''' <summary>
    ''' Values last drawn at each point; 重画 compares against it so unchanged stones are not
    ''' repainted.
    ''' </summary>
    Private My备份G(19, 19) As Integer
    Private MyT As OBRONO.一个棋盘类
    ''' <summary>
    ''' Current step shown, kept between 0 and MyT.QP(1).Zs by the step methods.
    ''' </summary>
    Private MyZZ As Integer

    Private Sub Form变化图示范_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Sizes each point so the longer side of the window fills 80% of screen height, e.g. window
    ''' 1..19 on a 1080-pixel screen gives 864 / 19 ≈ 45.47, returned as 45.
    ''' </summary>
    Private Function 自动确定棋子像素() As Integer
        '自动确定棋子大小
        Dim MyNkB As Integer
        If My终点.Y - My起点.Y > My终点.X - My起点.X Then
            MyNkB = My终点.Y - My起点.Y + 1
        Else
            MyNkB = My终点.X - My起点.X + 1
        End If

        Const 为0多少屏高In86 As Double = 0.8
        Return (Yu.YuClass.全局变量Screen.Y * 为0多少屏高In86) / MyNkB
    End Function

    Private Sub 界面准备()
        My棋盘大小 = MyT.Size
        My起点.X = MyT.起步P.X : My起点.Y = MyT.起步P.Y
        My终点.X = MyT.结束P.X : My终点.Y = MyT.结束P.Y

        MySize = 自动确定棋子像素()
        Dim MyNB As New Bitmap(My.Resources.Resources.bb0)

        ' The board image is a square of MySize*20 pixels, scaled from the resource bitmap before
        ' the drawing object paints on it.
        Me.PictureBox1.Image = Tu.图片处理.放大方形体宽(Tu.图片处理.放大方形体高(MyNB, MySize * 20), MySize * 20)
        MyNB.Dispose()


        MyQP = New OBRONO.F棋盘(MySize, My棋盘大小, My起点, My终点)
        MyQP.is电脑屏幕 = True : MyQP.HQPNew_(Me.PictureBox1)

        Me.PictureBox1.Refresh()

        Dim MyH As Integer = Me.PictureBox1.Height + 35

        Me.Size = New Point(Me.PictureBox1.Width + 15, MyH + Me.ToolStrip2.Height)
        ' The form is placed at the origin first, then moved to the centre using its final size.
        Me.Location = New Point(0, 0)
        Me.Location = Yu.YuClass.定位在屏幕中央(Me.Width, Me.Height)

        Me.PictureBox1.Location = New Point(0, 0)
        Me.ToolStrip2.Top = Me.PictureBox1.Top + Me.PictureBox1.Height
        ' Centres the toolbar horizontally under the picture.
        Me.ToolStrip2.Left = (Me.PictureBox1.Width - Me.ToolStrip2.Width) / 2
    End Sub

    Private Sub 重画()
        Dim G(19, 19), X As Integer, Y As Integer
        MyT.带回棋盘Kgg_含落子(G, MyZZ)

        Dim MyG As Graphics = Graphics.FromImage(Me.PictureBox1.Image)

        For X = 1 To 19
            For Y = 1 To 19
                ' Only points inside the window are drawn; an occupied point that changes is first
                ' cleared with value 0 so the old stone does not show under the new one.
                If Is界内(X, Y) And (My备份G(X, Y) <> G(X, Y)) Then
                    If My备份G(X, Y) <> 0 Then MyQP.画一子(New Point(X, Y), MyG, 0)
                    MyQP.画一子(New Point(X, Y), MyG, G(X, Y))
                End If
                ' The cache is updated for every point, inside the window or not.
                My备份G(X, Y) = G(X, Y)
            Next
        Next
        MyG.Dispose()
        Me.PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Bounds are inclusive on all four sides.
    ''' </summary>
    Private Function Is界内(xi As Integer, yi As Integer) As Boolean
        '是否在棋子范围内
        If xi < My起点.X Then
            Return False
        ElseIf xi > My终点.X Then
            Return False
        ElseIf yi < My起点.Y Then
            Return False
        ElseIf yi > My终点.Y Then
            Return False
        End If
        Return True
    End Function


    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Call 进1()
        Else
            Call 退1()
        End If
    End Sub

    Public Sub 开始(T As OBRONO.一个棋盘类)
        MyT = T
        界面准备()
        Dim X As Integer, Y As Integer
        For X = 1 To 19
            For Y = 1 To 19
                ' Clearing the cache makes the first 重画 draw every nonzero point in the window.
                My备份G(X, Y) = 0
            Next
        Next
        MyZZ = 0 '初始化
        重画()

        ' Blocks until the user closes the form.
        Me.ShowDialog()
    End Sub

    Private Sub Form落子输入_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub


    Private Sub 进1()
        If MyZZ < MyT.QP(1).Zs Then
            MyZZ += 1 : 重画()
        End If
    End Sub
    Private Sub 退1()
        If MyZZ > 0 Then
            MyZZ -= 1 : 重画()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        进1()
    End Sub

    Private Sub ToolStripButton25_Click(sender As Object, e As EventArgs) Handles ToolStripButton25.Click
        退1()
    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles ToolStripButton16.Click
        MyZZ = 0 : 重画()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Jumps straight to the last step; 重画 repaints only the points that differ.
        MyZZ = MyT.QP(1).Zs : 重画()
    End Sub
End Class
