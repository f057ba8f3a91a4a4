' Lays out a 16:9 window centred on the screen with Panel1 as the page, and edits one question of
' the current library held in Amain.MyQj. Each entry of the question's 层次 is a Point. Its X picks
' the kind (1 text string, 2 board, anything else picture) and its Y picks the item, which is
' shown in one of ten string, six board or six picture boxes. Item locations are stored in steps
' of 2% of Panel1's size, measured from the spot that centres the box. The MouseUp handlers turn
' pixel drags back into those steps. Clicking an item stores it in My当前P, opens Panel2 and that
' kind's toolbar, and puts a copy of the item into Amain.MyQjF. 保存页 writes the question back into
' its library slot.
Partial Public Class Form讲义题输入
    Inherits System.Windows.Forms.Form

#Region "窗体级"
    Private Sub Form讲义题输入_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub Form讲义题输入_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    Private Sub Form讲义题输入_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fits a 16:9 rectangle inside the screen. On a 1920x1200 screen the ratio 1.6 is below
        ' 16/9, so the size is 1920x1080. On a 2560x1080 screen the height is kept and the size is
        ' 1920x1080.
        If Yu.YuClass.全局变量Screen.X / Yu.YuClass.全局变量Screen.Y < (16 / 9) Then
            Me.Size = New Point(Yu.YuClass.全局变量Screen.X, Yu.YuClass.全局变量Screen.X * 9 / 16)
        Else
            Me.Size = New Point(Yu.YuClass.全局变量Screen.Y * 16 / 9, Yu.YuClass.全局变量Screen.Y)
        End If

        Me.Location = New Point((Yu.YuClass.全局变量Screen.X - Me.Width) / 2, (Yu.YuClass.全局变量Screen.Y - Me.Height) / 2)

        ' Panel1 is 95% of the form's height and 1.2 times as wide as it is tall. A 1080-high form
        ' gives a 1026x1231 panel.
        Panel1.Height = Me.Height * 0.95
        Panel1.Width = Panel1.Height * 1.2
        Panel1.Left = (Me.Width - Panel1.Width) / 2
        Panel1.Top = (Me.Height - Panel1.Height) / 2
        Dim jx As Integer = Panel1.Left
        ' The first toolbar sits centred in the left margin, a tenth of the form height plus 10 px
        ' below the panel's top.
        ToolStrip1.Top = Panel1.Top + Me.Height \ 10 + 10
        ToolStrip1.Left = (Panel1.Left - ToolStrip1.Width) / 2

        'Panel2 一个，避免Panel2的button与Panel1的重影！
        Panel2.Top = Panel1.Top
        ' Panel2 is centred in the right margin: Panel1's right edge plus half of what is left
        ' when Panel2's width is taken from the margin.
        Panel2.Left = ((Panel1.Left - Panel2.Width) / 2 + Panel1.Left + Panel1.Width)

        ' Each of the ten string boxes gets a blank 1500x100 bitmap before any text is drawn into
        ' it.
        PictureBox串1.Image = New Bitmap(1500, 100)
        PictureBox串2.Image = New Bitmap(1500, 100)
        PictureBox串3.Image = New Bitmap(1500, 100)
        PictureBox串4.Image = New Bitmap(1500, 100)
        PictureBox串5.Image = New Bitmap(1500, 100)
        PictureBox串6.Image = New Bitmap(1500, 100)
        PictureBox串7.Image = New Bitmap(1500, 100)
        PictureBox串8.Image = New Bitmap(1500, 100)
        PictureBox串9.Image = New Bitmap(1500, 100)
        PictureBox串10.Image = New Bitmap(1500, 100)

        ' The six names come from 换算动画模式Str(1..6), so list position 0 is mode 1. 修改框初始化 later
        ' selects an entry by its text.
        ComboBox进入模式.Items.Clear()
        For i As Integer = 1 To 6
            ComboBox进入模式.Items.Add(Amain.MyQj.当前库_.换算动画模式Str(i))
        Next

        ' Under Mono a ToolStripTextBox is laid out 0 px wide, so its toolbar is widened to keep the
        ' other buttons on it, and it does not pass on the Click of the box it hosts; .NET raises
        ' that Click on the item as well.
        For Each B In {ToolStripTextBox1, ToolStripTextBox2, ToolStripTextBox像素}
            If B.Width = 0 Then B.TextBox.MinimumSize = New Size(52, 0) : B.Owner.Width += 52
        Next
        开始()
    End Sub
#End Region
    ''' <summary>
    ''' Sets up the background and makes sure the library holds at least one question, adding an
    ''' empty serialized one when Z总数 is 0. It then loads and draws question 1.
    ''' </summary>
    Public Sub 开始()
        重画背景()
        If Amain.MyQj.当前库_.Z总数 = 0 Then
            Amain.MyQj.当前库_.添加(New SH.讲义题().MeToStr)
        End If
        Amain.MyQj.当前题存储号 = 1
        Amain.MyQj.当前题_ = New SH.讲义题(Amain.MyQj.当前库_.题J(Amain.MyQj.当前题存储号))
        由当前题开始()

        ' Cleared after drawing, so the first display does not count as an edit.
        Is修改过 = False
        Me.Refresh()
    End Sub
    '1开始----------------------------------------------------
    ''' <summary>
    ''' 重新显示
    ''' </summary>
    Private Sub 重新显示()
        ' Hides both editing panels and all 22 item boxes, then shows only the boxes the current
        ' question's layers name, with no border. Boxes left over from a question with more layers
        ' do not stay visible.
        ToolStrip2.Visible = False
        ToolStrip3.Visible = False
        ToolStrip4.Visible = False
        Panel2.Visible = False
        PictureBox串1.Visible = False
        PictureBox串2.Visible = False
        PictureBox串3.Visible = False
        PictureBox串4.Visible = False
        PictureBox串5.Visible = False
        PictureBox串6.Visible = False
        PictureBox串7.Visible = False
        PictureBox串8.Visible = False
        PictureBox串9.Visible = False
        PictureBox串10.Visible = False

        PictureBox棋1.Visible = False
        PictureBox棋2.Visible = False
        PictureBox棋3.Visible = False
        PictureBox棋4.Visible = False
        PictureBox棋5.Visible = False
        PictureBox棋6.Visible = False


        PictureBox图片1.Visible = False
        PictureBox图片2.Visible = False
        PictureBox图片3.Visible = False
        PictureBox图片4.Visible = False
        PictureBox图片5.Visible = False
        PictureBox图片6.Visible = False

        For i = 1 To Amain.MyQj.当前题_.层次zs
            Dim P = GetPic(Amain.MyQj.当前题_.层次(i))
            P.Visible = True
            P.BorderStyle = BorderStyle.None
        Next
    End Sub
    Private Sub 重画背景()
        ' 背景 values 1 to 3 choose a resource; any other value gives a blank 1800x1500 bitmap.
        Select Case Amain.MyQj.当前库_.背景
            Case 1
                Panel1.BackgroundImage = My.Resources.背景1
            Case 2
                Panel1.BackgroundImage = My.Resources.背景2
            Case 3
                Panel1.BackgroundImage = My.Resources.背景3
            Case Else
                Panel1.BackgroundImage = New Bitmap(1800, 1500)
        End Select
    End Sub

    '3开始----------------------------------------------------
    Public Sub 由当前题开始()
        ' Panel1 is hidden while the layers are drawn in 层次 order. Each positioning call brings
        ' its box to the front, so the last layer ends up on top.
        Panel1.Visible = False
        For i As Integer = 1 To Amain.MyQj.当前题_.层次zs
            画一层(Amain.MyQj.当前题_.层次(i))
        Next
        ' (0,0) means nothing is selected; Get当前操作层 returns 0 for it.
        My当前P = New Point(0, 0)
        '*****唯一 重新显示：一个讲义里多个题目，要重新显示
        重新显示()
        Panel1.Visible = True
        ToolStripLabel编号.Text = Amain.MyQj.当前题存储号.ToString

        ToolStripLabel起步层.Text = "起步层" + Amain.MyQj.当前题_.起步层次.ToString
    End Sub

    ''' <summary>
    ''' Shows the box, has the board draw itself into it scaled by Panel1's height, and repaints at
    ''' once. The string and picture helpers below work the same way.
    ''' </summary>
    Private Sub 画一层棋(ByVal Q As OBRONO.一个棋盘类, ByVal P As PictureBox)
        P.Visible = True
        Q.清空重画(P, Panel1.Height)
        P.Refresh()
    End Sub
    Private Sub 画一层串(ByVal C As SH.讲义文字串类, ByVal P As PictureBox)
        P.Visible = True
        C.写字(P, Panel1.Height)
        P.Refresh()
    End Sub
    Private Sub 画一层图片(ByVal T As SH.讲义图片类, ByVal P As PictureBox)
        P.Visible = True
        T.画图片(P, Panel1.Height)
        P.Refresh()
    End Sub

    ''' <summary>
    ''' X=1 gives a string box, X=2 a board box, any other X a picture box. For example (2,3) gives
    ''' PictureBox棋3 and (3,9) gives PictureBox图片6, because Y values out of range fall to the last
    ''' box.
    ''' </summary>
    Private Function GetPic(ByVal P As Point) As PictureBox

        Select Case P.X
            Case 1
                Return Get串图(P.Y)
            Case 2
                Return Get棋图(P.Y)
            Case Else
                Return Get图片图(P.Y)
        End Select
    End Function
    ''' <summary>
    ''' Uses the same dispatch as GetPic but returns the item's stored location in 2% steps.
    ''' </summary>
    Private Function GetLocation(ByVal P As Point) As Point
        Select Case P.X
            Case 1
                Return Amain.MyQj.当前题_.串(P.Y).Location
            Case 2
                Return Amain.MyQj.当前题_.棋(P.Y).Location
            Case Else
                Return Amain.MyQj.当前题_.图(P.Y).Location
        End Select
    End Function
    ''' <summary>
    ''' The kind number is passed as the mode, so each item is placed together with its own kind's
    ''' toolbar.
    ''' </summary>
    Private Sub 画一层(ByVal P As Point)
        Dim X = GetPic(P)
        Select Case P.X
            Case 1
                画一层串(Amain.MyQj.当前题_.串(P.Y), X)
                调整位置(X, Amain.MyQj.当前题_.串(P.Y).Location, 1)

            Case 2
                画一层棋(Amain.MyQj.当前题_.棋(P.Y), X)
                调整位置(X, Amain.MyQj.当前题_.棋(P.Y).Location, 2)
            Case Else
                画一层图片(Amain.MyQj.当前题_.图(P.Y), X)
                调整位置(X, Amain.MyQj.当前题_.图(P.Y).Location, 3)

        End Select
    End Sub
    'particular for  笔记题目
    Private Sub PictureBox串1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox串1.DoubleClick
        ' Opens text editing only when string 1 is already selected in edit mode.
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 1 Then
                修改串文字()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps the press point in box coordinates; MouseUp takes its drag offset from it.
    ''' </summary>
    Private Sub PictureBox串1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox串1.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    ''' <summary>
    ''' Fills the editing controls from item H of the kind given by Mode. The layer label comes from
    ''' the current selection, not from H.
    ''' </summary>
    Private Sub 修改框初始化(ByVal H As Integer, ByVal Mode As Integer)
        Label层数.Text = Amain.MyQj.当前题_.计算层(Me.My当前P.X, Me.My当前P.Y).ToString
        Select Case Mode
            Case 1
                With Amain.MyQj.当前题_.串(H)
                    ToolStripTextBox1.Text = .字体大小.ToString
                    ComboBox进入模式.Text = Amain.MyQj.当前库_.换算动画模式Str(.进入方式)
                End With
            Case 2
                With Amain.MyQj.当前题_.棋(H)
                    ToolStripMenuItem黑先.Text = "棋子" + (.棋子像素百分比 + 40).ToString
                    ' The box shows the stored percentage plus 40, so a stored 60 shows as 100.
                    ToolStripTextBox像素.Text = (.棋子像素百分比 + 40).ToString

                    ' HB equal to 1 labels the board black-first; any other value labels it
                    ' white-first.
                    If .HB = 1 Then
                        ToolStripMenuItem黑先.Text = "黒先"
                    Else
                        ToolStripMenuItem黑先.Text = "白先"
                    End If
                    ComboBox进入模式.Text = Amain.MyQj.当前库_.换算动画模式Str(.进入方式)
                End With
            Case Else
                With Amain.MyQj.当前题_.图(H)
                    ToolStripTextBox2.Text = .大小.ToString
                    ComboBox进入模式.Text = Amain.MyQj.当前库_.换算动画模式Str(.进入方式)
                End With

        End Select

    End Sub
    '''鼠标抬起
    Private Sub PictureBox串1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox串1.MouseUp

        ' A right button release removes the selected layer and marks the question as changed.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            '删除当前层
            删除当前层()
            Is修改过 = True
        End If

        ' A drag only moves the string while it is selected, because 串单击处理 sets the border.
        ' Offsets under 4 px on both axes count as a click: (3,-2) is ignored, (5,0) moves it.
        If PictureBox串1.BorderStyle <> BorderStyle.None Then
            '鼠标移动了，串移动
            Dim XX As Integer = e.X - My之前鼠标p.X
            Dim yy As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(XX) < 4 And Math.Abs(yy) < 4 Then
            Else
                串MouseUP处理(XX, yy, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The new pixel position is the box's position plus the drag, turned into 2% steps and then
    ''' placed again, which snaps it to the step grid. Example: Panel1 is 1231 wide and the centred
    ''' Left is 100. A drag of 50 from Left 100 gives (150-100)\24 = 2, and the box is redrawn at
    ''' 100 + 2*24.62, which is Left 149.
    ''' </summary>
    Public Sub 串MouseUP处理(ByVal XX As Integer, ByVal YY As Integer, ByVal H As Integer)
        Dim P = Get串图(H)
        With Amain.MyQj.当前题_.串(H)
            .Location.X = Get鼠标x到LocationX(P, P.Left + XX)
            .Location.Y = Get鼠标Y到LocationY(P, P.Top + YY)

            调整位置(P, .Location, Me.My当前P.X)
            Is修改过 = True
            修改框初始化(H, 1)
        End With
    End Sub
    ''' <summary>
    ''' Does the same as 串MouseUP处理 for board H, then refills the board fields.
    ''' </summary>
    Public Sub 棋MouseUP处理(ByVal XX As Integer, ByVal YY As Integer, ByVal H As Integer)
        Dim P = Get棋图(H)
        With Amain.MyQj.当前题_.棋(H)
            .Location.X = Get鼠标x到LocationX(P, P.Left + XX)
            .Location.Y = Get鼠标Y到LocationY(P, P.Top + YY)

            调整位置(P, .Location, Me.My当前P.X)
            Is修改过 = True
            修改框初始化(H, 2)
        End With
    End Sub
    ''' <summary>
    ''' Does the same as 串MouseUP处理 for picture H, then refills the picture fields.
    ''' </summary>
    Public Sub 图片MouseUP处理(ByVal XX As Integer, ByVal YY As Integer, ByVal H As Integer)
        Dim P = Get图片图(H)
        With Amain.MyQj.当前题_.图(H)
            .Location.X = Get鼠标x到LocationX(P, P.Left + XX)
            .Location.Y = Get鼠标Y到LocationY(P, P.Top + YY)

            调整位置(P, .Location, Me.My当前P.X)
            Is修改过 = True
            修改框初始化(H, 3)
        End With
    End Sub
    ''' <summary>
    ''' Opens editing for the selected string. It shows Panel2 and ToolStrip2 and places both next
    ''' to the box. The border it draws is what lets MouseUp drag the box.
    ''' </summary>
    Public Sub 串单击处理()
        Panel2.Visible = True
        ToolStrip2.Visible = True

        修改框初始化(My当前P.Y, 1)

        Dim P = GetPic(Me.My当前P)
        调整位置(P, Amain.MyQj.当前题_.串(Me.My当前P.Y).Location, 1)
        P.BorderStyle = BorderStyle.FixedSingle

        MyIs编辑状态 = True
        ' The item is copied to Amain.MyQjF.JJ串, and that copy then gets location (0,0).
        Amain.MyQjF.JJ串 = Amain.MyQj.当前题_.串(Me.My当前P.Y).Copy

        Amain.MyQjF.JJ串.Location = New Point(0, 0)
    End Sub
    Public Sub 棋单击处理()
        Panel2.Visible = True
        ToolStrip3.Visible = True
        修改框初始化(Me.My当前P.Y, 2)


        Dim P = GetPic(Me.My当前P)
        调整位置(P, Amain.MyQj.当前题_.棋(Me.My当前P.Y).Location, 2)
        P.BorderStyle = BorderStyle.FixedSingle

        MyIs编辑状态 = True
        My棋子状态 = 10000
        按钮颜色处理()


        Amain.MyQjF.JJ棋 = Amain.MyQj.当前题_.棋(Me.My当前P.Y).Copy
        Amain.MyQjF.JJ棋.Location = New Point(0, 0)
    End Sub
    Public Sub 图片单击处理()
        Panel2.Visible = True
        ToolStrip4.Visible = True
        修改框初始化(Me.My当前P.Y, 3)

        Dim P = GetPic(Me.My当前P)
        调整位置(P, Amain.MyQj.当前题_.图(Me.My当前P.Y).Location, 3)
        P.BorderStyle = BorderStyle.FixedSingle

        MyIs编辑状态 = True
        Amain.MyQjF.JJ图 = Amain.MyQj.当前题_.图(Me.My当前P.Y).Copy
        Amain.MyQjF.JJ图.Location = New Point(0, 0)
    End Sub
    ''' <summary>
    ''' Returns the 1-based position of the selection in 层次, or 0 if nothing is selected or it is
    ''' not found. With 层次 = (1,1),(2,1) and selection (2,1), the result is 2.
    ''' </summary>
    Private Function Get当前操作层() As Integer
        If Me.My当前P.X = 0 Then Return 0
        For i As Integer = 1 To Amain.MyQj.当前题_.层次zs
            If Me.My当前P.X = Amain.MyQj.当前题_.层次(i).X And Me.My当前P.Y = Amain.MyQj.当前题_.层次(i).Y Then Return i
        Next
        Return 0
    End Function
    Private Sub PictureBox串1_Click(sender As Object, e As EventArgs) Handles PictureBox串1.Click

        ' Clicking the string that is already selected does nothing. If another item is being
        ' edited, its frame is hidden first.
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 1 Then
                Exit Sub
            Else
                框隐藏()
            End If
        End If
        Me.My当前P.X = 1
        Me.My当前P.Y = 1


        串单击处理()
    End Sub
    ''' <summary>
    ''' H from 1 to 9 maps directly; anything else, including 0 or 11, gives PictureBox串10.
    ''' </summary>
    Private Function Get串图(ByVal H As Integer) As PictureBox
        Select Case H
            Case 1
                Return PictureBox串1
            Case 2
                Return PictureBox串2
            Case 3
                Return PictureBox串3
            Case 4
                Return PictureBox串4
            Case 5
                Return PictureBox串5
            Case 6
                Return PictureBox串6
            Case 7
                Return PictureBox串7
            Case 8
                Return PictureBox串8
            Case 9
                Return PictureBox串9
            Case Else
                Return PictureBox串10
        End Select

    End Function
    ''' <summary>
    ''' H from 1 to 5 maps directly; any other value gives PictureBox棋6.
    ''' </summary>
    Private Function Get棋图(ByVal H As Integer) As PictureBox
        Select Case H
            Case 1
                Return PictureBox棋1
            Case 2
                Return PictureBox棋2
            Case 3
                Return PictureBox棋3
            Case 4
                Return PictureBox棋4
            Case 5
                Return PictureBox棋5
            Case Else
                Return PictureBox棋6
        End Select
    End Function
    ''' <summary>
    ''' H from 1 to 5 maps directly; any other value gives PictureBox图片6.
    ''' </summary>
    Private Function Get图片图(ByVal H As Integer) As PictureBox
        Select Case H
            Case 1
                Return PictureBox图片1
            Case 2
                Return PictureBox图片2
            Case 3
                Return PictureBox图片3
            Case 4
                Return PictureBox图片4
            Case 5
                Return PictureBox图片5
            Case Else
                Return PictureBox图片6
        End Select
    End Function
    Private Function Get当前图() As PictureBox
        Select Case Me.My当前P.X
            Case 1
                Return Get串图(Me.My当前P.Y)
            Case 2
                Return Get棋图(Me.My当前P.Y)
            Case Else
                Return Get图片图(Me.My当前P.Y)
        End Select
    End Function
    ''' <summary>
    ''' Ends string editing: removes the border, hides Panel2 and ToolStrip2, and sets the selection
    ''' back to (0,0).
    ''' </summary>
    Private Sub ToolStripButton17_Click(sender As Object, e As EventArgs) Handles ToolStripButton17.Click

        Dim P = Get当前图()
        P.BorderStyle = BorderStyle.None

        Panel2.Visible = False
        ToolStrip2.Visible = False
        Me.My当前P.X = 0
        Me.My当前P.Y = 0

        MyIs编辑状态 = False
    End Sub
    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click
        ' Each click adds one, up to 47: a size of 46 becomes 47, and at 47 the click stops here.
        If Amain.MyQj.当前题_.串(Me.My当前P.Y).字体大小 > 46 Then Exit Sub
        Amain.MyQj.当前题_.串(Me.My当前P.Y).字体大小 += 1

        Dim P = Get当前图()
        ' The text is redrawn first, then the box is centred again from its stored location,
        ' because Get中央P uses the box's current size.
        Amain.MyQj.当前题_.串(Me.My当前P.Y).写字(P, Panel1.Height)
        Is修改过 = True
        修改框初始化(Me.My当前P.Y, Me.My当前P.X)
        调整位置(GetPic(Me.My当前P), GetLocation(Me.My当前P), Me.My当前P.X)
    End Sub
    Private Sub ToolStripButton15_Click(sender As Object, e As EventArgs) Handles ToolStripButton15.Click
        ' The font size stays at 8 or more, the least the size box takes.
        If Amain.MyQj.当前题_.串(Me.My当前P.Y).字体大小 < 9 Then Exit Sub
        Amain.MyQj.当前题_.串(Me.My当前P.Y).字体大小 -= 1

        Dim P = Get当前图()
        Amain.MyQj.当前题_.串(Me.My当前P.Y).写字(P, Panel1.Height)
        Is修改过 = True
        修改框初始化(Me.My当前P.Y, 1)

        调整位置(GetPic(Me.My当前P), GetLocation(Me.My当前P), Me.My当前P.X)
    End Sub
    ''' <summary>
    ''' Returns the top-left corner that centres P in Panel1. With a 1231x1026 panel and a 500x100
    ''' box, (365.5, 463) becomes (366, 463).
    ''' </summary>
    Private Function Get中央P(ByVal P As PictureBox) As Point
        Return New Point((Panel1.Width - P.Width) / 2, (Panel1.Height - P.Height) / 2)
    End Function
    ''' <summary>
    ''' The offset from the centred Left is divided by Panel1.Width\50 using integer division, which
    ''' truncates toward zero. An offset of -30 with a step of 24 gives -1.
    ''' </summary>
    Private Function Get鼠标x到LocationX(ByVal P As PictureBox, ByVal X As Integer) As Integer
        Dim 中央 = Get中央P(P)
        Return (X - 中央.X) \ (Panel1.Width \ 50)
    End Function
    Private Function Get鼠标Y到LocationY(ByVal P As PictureBox, ByVal Y As Integer) As Integer
        Dim 中央 = Get中央P(P)
        Return (Y - 中央.Y) \ (Panel1.Height \ 50)
    End Function
    Private Sub 调整位置(ByVal P As PictureBox, ByVal Location As Point)
        Dim 中央 = Get中央P(P)
        P.Location = New Point(中央.X + Location.X * 0.02 * Panel1.Width, 中央.Y + Location.Y * 0.02 * Panel1.Height)
    End Sub
    ''' <summary>
    ''' Mode picks the toolbar placed with the box: 1 gives ToolStrip2, 2 gives ToolStrip3, anything
    ''' else ToolStrip4. Example: location (2,-1) in a 1231x1026 panel with centre (366,463) gives
    ''' Left 415 and Top 442.
    ''' </summary>
    Private Sub 调整位置(ByVal P As PictureBox, ByVal Location As Point, ByVal Mode As Integer)
        Dim 中央 = Get中央P(P)

        Dim T As ToolStrip
        Select Case Mode
            Case 1
                T = ToolStrip2
            Case 2
                T = ToolStrip3
            Case Else
                T = ToolStrip4
        End Select

        P.Left = 中央.X + Location.X * 0.02 * Panel1.Width
        P.Top = 中央.Y + Location.Y * 0.02 * Panel1.Height

        ' The toolbar is centred under the box and kept inside the panel's width. If it would run
        ' past the bottom, it is pinned 10 px above the panel's bottom edge.
        T.Left = (P.Width - T.Width) / 2 + P.Left
        If T.Left < 0 Then T.Left = 0
        If T.Left + T.Width > Panel1.Width Then T.Left = Panel1.Width - T.Width
        T.Top = P.Top + P.Height + 10
        If T.Top + T.Height > Panel1.Height Then
            T.Top = Panel1.Height - T.Height - 10
        End If
        ' The box comes to the front first, so its toolbar ends up above it.
        P.BringToFront()
        T.BringToFront()
    End Sub
    ''' <summary>
    ''' Serializes the question into slot 当前题存储号. A slot number above Z总数 raises the count by one,
    ''' so saving to Z总数+1 adds a question at the end. The library's own changed flag is set.
    ''' </summary>
    Private Sub 保存页()
        Dim s = Amain.MyQj.当前题_.MeToStr()

        Amain.MyQj.当前库_.题J(Amain.MyQj.当前题存储号) = s
        If Amain.MyQj.当前题存储号 > Amain.MyQj.当前库_.Z总数 Then
            Amain.MyQj.当前库_.Z总数 += 1
        End If
        Is修改过 = False
        Amain.MyQj.当前库_.is修改过 = True
    End Sub

End Class
