' Shows a modal 7×7 palette of negative stone codes and returns the code under the cell the user
' clicks. 返回数字 sizes the board from screen height, fills the grid with 初始化棋子, paints it with 重画
' and waits in ShowDialog. The mouse handler or Button1 sets B and closes the form, and B becomes
' the return value; empty cells and Button1 both give 0.
Imports System.Windows.Forms
Public Class Form按钮选择
    Private Myzz As Integer = 1
    Private MyG(19, 19) As Integer
    Private Mysize As Object = 50
    Private MyQP As OBRONO.F棋盘
    Private My棋子状态 As Integer = 10001
    Private B As Integer

    ''' <summary>
    ''' Cell size from screen height, capped at 96, e.g. 1080 gives 980 \ 8 = 122 → 96, 768 gives
    ''' 83.
    ''' </summary>
    Private Function 一局屏幕高计算Size() As Integer
        Dim MyDiSize As Integer = (Yu.YuClass.全局变量Screen.Y - 100) \ 8
        If MyDiSize > 96 Then MyDiSize = 96
        Return MyDiSize
    End Function
    Function Is小字体() As Boolean
        ' Treats form widths of 650 pixels or less as needing small text.
        If Me.Width > 650 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub Form按钮选择_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Function 返回数字(ByVal S As Integer) As Integer
        Mysize = 一局屏幕高计算Size()

        MyQP = New OBRONO.F棋盘(Mysize, 7, New Point(1, 1), New Point(7, 7))

        ' The picture is 7.2 cells wide so the 7 cells have a margin, e.g. 83 * 7.2 = 597.6 → 598.
        Dim XYsize As Integer = Mysize * 7.2
        Me.PictureBox1.Size = New Point(XYsize, XYsize)
        Me.Panel1.Size = New Point(PictureBox1.Width, PictureBox1.Height)
        Me.Panel1.Location = New Point(35, 35)
        ' Leaves a 35-pixel border round the panel on every side.
        Me.Size = New Point(Me.Panel1.Width + 70, Me.Panel1.Height + 70)
        Me.Button1.Location = New Point(Me.Width - Me.Button1.Width, 0)

        Me.Location = Yu.YuClass.定位在屏幕中央(Me.Width, Me.Height)
        Me.PictureBox1.Location = New Point(0, 0)
        Call 初始化棋子()
        Call 重画()
        My棋子状态 = 10001
        Me.ShowDialog()
        Return B
    End Function

    ''' <summary>
    ''' Row 1 holds -53, -55 … -65, row 2 holds -54 … -66, row 3 holds -101 … -107, and row 4 has
    ''' four codes in columns 1, 2, 4 and 5; all other cells stay 0.
    ''' </summary>
    Private Sub 初始化棋子()
        For I = 1 To 7
            MyG(I, 1) = ((I - 1) * 2 + 53) * -1
            MyG(I, 2) = ((I - 1) * 2 + 54) * -1
            MyG(I, 3) = (I + 100) * -1
        Next
        MyG(1, 4) = -97
        MyG(2, 4) = -98
        MyG(4, 4) = -95
        MyG(5, 4) = -96
    End Sub

    Public Sub 重画()


        ' Repaints the empty board before drawing the stones, so each call draws the whole grid
        ' again.
        MyQP.is电脑屏幕 = True : MyQP.HQPNew_(Me.PictureBox1)
        Dim MyG0 As Graphics = Graphics.FromImage(Me.PictureBox1.Image)
        For X = 1 To 7
            For Y = 1 To 7
                If MyG(X, Y) <> 0 Then MyQP.画一子(New Point(X, Y), MyG0, MyG(X, Y))
            Next
        Next
        MyG0.Dispose()
        Me.PictureBox1.Refresh() : '不停顿的加速画
    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        Dim PxP, PP As New Point
        PxP = MyQP.切割像素Point全像素Point(New Point(e.X, e.Y))
        PP = MyQP.像素PointTo棋盘Point(PxP)
        ' A click on an empty cell returns 0, the same as Button1.
        B = MyG(PP.X, PP.Y)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Maps a grid point to a code, e.g. row 3 column 2 gives -53 - 2 = -55; column 8 in rows 3 and
    ''' 4 gives -1, unknown rows give 0.
    ''' </summary>
    Private Function 计算(ByVal P As Point) As Integer
        Select Case P.Y
            Case 1 : Return P.X
            Case 2 : Return P.X + 1000
            Case 3
                If P.X = 8 Then Return -1
                Return (-53 - (P.X - 1) * 2)
            Case 4
                If P.X = 8 Then Return -1
                Return (-54 - (P.X - 1) * 2)
            Case 5 : Return -100 - P.X
            Case 6 : Return P.X * -1
            Case 7 : Return (P.X + 26) * -1
            Case Else : Return 0
        End Select
    End Function

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        B = 0
        Me.Close()

    End Sub
End Class
