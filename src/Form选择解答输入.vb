Imports 讲义输入.Yu.YuClass
Imports System.Drawing
Imports 讲义输入.Tu.图片处理
''' <summary>
''' Lets a teacher mark the right and the wrong points of a choice problem on a board. A click on
''' an unmarked point adds it to the kind chosen with the radio buttons, a click on a marked point
''' takes the mark away.
''' </summary>
Public Class Form选择解答输入

    Private MySize As UInteger
    Private My棋盘大小 As UInteger
    Private My起点, My终点 As Point
    Private MyQP As OBRONO.F棋盘

    ''' <summary>
    ''' Board last drawn, indexed 1 to 19; 重画 compares against it so only changed points get
    ''' repainted.
    ''' </summary>
    Private My备份G(19, 19) As Integer
    Private is修改过 As Boolean = False
    Private MyT As OBRONO.一个棋盘类

    ''' <summary>
    ''' Stone size is 85% of screen height over the longer side of the shown region, counted
    ''' inclusively.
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
    ''' MyT must already be set by 输入解答.
    ''' </summary>
    Private Sub Form选择解答输入_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call 界面准备()
        Call 列表()
        is修改过 = False
    End Sub

    Private Sub 界面准备()
        My棋盘大小 = MyT.Size
        My起点 = New Point(MyT.起步P.X, MyT.起步P.Y)
        My终点 = New Point(MyT.结束P.X, MyT.结束P.Y)
        MySize = 自动确定棋子像素()
        Dim bm As New Bitmap(My.Resources.bb0)
        ' Background is stretched to 20 stone widths in both directions.
        PictureBox1.Image = 放大方形体宽(放大方形体高(bm, MySize * 20), MySize * 20)
        MyQP = New OBRONO.F棋盘(MySize, My棋盘大小, My起点, My终点)
        MyQP.is电脑屏幕 = True
        MyQP.换棋盘(2)
        MyQP.HQPNew_(PictureBox1)
        PictureBox1.Refresh()

        Dim Hight As Integer = PictureBox1.Height + 35            ' 加上标题条
        Me.Size = New Point(PictureBox1.Width + 40 + Panel1.Width, Hight)
        ' Reset before centring.
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Location = 定位在屏幕中央(Me.Width, Me.Height)

        PictureBox1.Location = New Point(0, 0)

        Panel1.Left = PictureBox1.Width + 10 + PictureBox1.Left
        Panel1.Top = PictureBox1.Top + 10
    End Sub

    Private Sub 重画(ByVal Lsg As Integer(,))
        Dim g As System.Drawing.Graphics = Graphics.FromImage(PictureBox1.Image)
        For x_ As Integer = 1 To 19
            For y_ As Integer = 1 To 19
                If Is界内(x_, y_) And My备份G(x_, y_) <> Lsg(x_, y_) Then
                    ' An existing stone or mark is erased with colour 0 before the new value is
                    ' drawn.
                    If My备份G(x_, y_) <> 0 Then
                        MyQP.画一子(New Point(x_, y_), g, 0)
                    End If
                    MyQP.画一子(New Point(x_, y_), g, Lsg(x_, y_))
                End If
                My备份G(x_, y_) = Lsg(x_, y_)
            Next y_
        Next x_
        PictureBox1.Refresh()
    End Sub

    Private Function Is界内(ByVal xi As Integer, ByVal yi As Integer) As Boolean
        If xi < My起点.X Then Return False
        If xi > My终点.X Then Return False
        If yi < My起点.Y Then Return False
        If yi > My终点.Y Then Return False
        Return True
    End Function

    Private Sub 列表()
        Dim Lsg(19, 19) As Integer
        MyT.带回选择正解误解棋盘(Lsg)
        Call 重画(Lsg)
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Dim p1 As Point = MyQP.切割像素Point全像素Point(New Point(e.X, e.Y))
        Dim p_ As Point = MyQP.像素PointTo棋盘Point(p1)
        If Not Is界内(p_.X, p_.Y) Then Exit Sub

        With MyT.选择解答
            ' A marked point loses its mark, whichever kind it is.
            If .正解.IsHave(p_.X, p_.Y) Then
                .正解.删除(p_.X, p_.Y)
            ElseIf .误解提示.IsHave(p_.X, p_.Y) Then
                .误解提示.删除(p_.X, p_.Y)
            Else
                ' 带回选择正解误解棋盘 only accepts answers on an empty point or a plain stone.
                Dim Jb(19, 19) As Integer
                MyT.带回选择题基本棋子棋盘(Jb)
                Select Case Jb(p_.X, p_.Y)
                    Case 0, -99, -100
                    Case Else
                        Exit Sub
                End Select
                If RadioButton1.Checked Then
                    .正解.添加(p_.X, p_.Y)
                Else
                    .误解提示.添加(p_.X, p_.Y)
                End If
            End If
        End With
        is修改过 = True
        Call 列表()
    End Sub

    Public Function 输入解答(ByVal T As OBRONO.一个棋盘类) As Boolean
        MyT = T
        Me.ShowDialog()
        Return is修改过
    End Function

End Class
