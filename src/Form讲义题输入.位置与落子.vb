' Lets the user position and edit the layers of a handout problem on the editor form: nudging,
' zeroing or edge-aligning the selected layer, selecting layers by clicking their pictures,
' retyping strings, and placing or removing stones on go-board layers. The selection is held in
' My当前P: X gives the layer kind (1 string, 2 board, other values picture) and Y gives the slot in
' the current problem's 串, 棋 or 图 array. Handlers read that selection to reach both the data
' object and its PictureBox. A handler first changes MyQj.当前题_, then redraws or re-places the
' picture through 调整位置. Board clicks act according to the mode in My棋子状态, while drags are detected
' on MouseUp by comparing the release point with the one saved in My之前鼠标p at MouseDown.
Imports 讲义输入.OBRONO
Partial Public Class Form讲义题输入
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selected layer to location (0,0). The data is changed first, then 调整位置 places the
    ''' picture from the new location and 修改框初始化 refreshes the editing box for the same kind and
    ''' slot.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.X = 0
                MyQj.当前题_.串(My当前P.Y).Location.Y = 0
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.X = 0
                MyQj.当前题_.棋(My当前P.Y).Location.Y = 0
            Case Else
                MyQj.当前题_.图(My当前P.Y).Location.X = 0
                MyQj.当前题_.图(My当前P.Y).Location.Y = 0
        End Select
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub
    ''' <summary>
    ''' Nudges the selected layer one unit along X by adding 1. Button2 subtracts 1 from X, Button3
    ''' subtracts 1 from Y and Button4 adds 1 to Y, and all four use the same refresh sequence.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.X = MyQj.当前题_.串(My当前P.Y).Location.X + 1
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.X = MyQj.当前题_.棋(My当前P.Y).Location.X + 1
            Case Else
                MyQj.当前题_.图(My当前P.Y).Location.X = MyQj.当前题_.图(My当前P.Y).Location.X + 1
        End Select
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.X = MyQj.当前题_.串(My当前P.Y).Location.X - 1
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.X = MyQj.当前题_.棋(My当前P.Y).Location.X - 1
            Case Else
                MyQj.当前题_.图(My当前P.Y).Location.X = MyQj.当前题_.图(My当前P.Y).Location.X - 1
        End Select
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.Y = MyQj.当前题_.串(My当前P.Y).Location.Y - 1
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.Y = MyQj.当前题_.棋(My当前P.Y).Location.Y - 1
            Case Else
                MyQj.当前题_.图(My当前P.Y).Location.Y = MyQj.当前题_.图(My当前P.Y).Location.Y - 1
        End Select
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.Y = MyQj.当前题_.串(My当前P.Y).Location.Y + 1
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.Y = MyQj.当前题_.棋(My当前P.Y).Location.Y + 1
            Case Else
                MyQj.当前题_.图(My当前P.Y).Location.Y = MyQj.当前题_.图(My当前P.Y).Location.Y + 1
        End Select
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    ''' <summary>
    ''' Aligns the selected layer to the left margin, which is 3% of the panel width. For a panel
    ''' 800 pixels wide the target is CInt(24) = 24, which Get鼠标x到LocationX converts into a stored
    ''' location X for this picture. Unlike the nudge buttons, this handler does not set Is修改过.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim P As PictureBox
        P = GetPic(My当前P)
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.X = Get鼠标x到LocationX(P, CInt(Panel1.Width * 0.03))
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.X = Get鼠标x到LocationX(P, CInt(Panel1.Width * 0.03))
            Case Else
                MyQj.当前题_.图(My当前P.Y).Location.X = Get鼠标x到LocationX(P, CInt(Panel1.Width * 0.03))
        End Select
        调整位置(P, GetLocation(My当前P), My当前P.X)
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    ''' <summary>
    ''' Aligns the selected layer to the top margin, which is 3% of Panel1.Height. For a panel 600
    ''' pixels high the target is 18.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim P As PictureBox
        P = GetPic(My当前P)
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.Y = Get鼠标Y到LocationY(P, CInt(Panel1.Height * 0.03))
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.Y = Get鼠标Y到LocationY(P, CInt(Panel1.Height * 0.03))
            Case Else
                MyQj.当前题_.图(My当前P.Y).Location.Y = Get鼠标Y到LocationY(P, CInt(Panel1.Height * 0.03))
        End Select
        调整位置(P, GetLocation(My当前P), My当前P.X)
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    ''' <summary>
    ''' Aligns the bottom edge of the picture with 97% of the panel height. For a panel 600 high and
    ''' a picture 100 high the top goes to 582 - 100 = 482. Only kinds 1, 2 and 3 are matched here,
    ''' so any other kind value leaves the location unchanged.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim P As PictureBox
        P = GetPic(My当前P)
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.Y = Get鼠标Y到LocationY(P, CInt(Panel1.Height * 0.97 - P.Height))
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.Y = Get鼠标Y到LocationY(P, CInt(Panel1.Height * 0.97 - P.Height))
            Case 3
                MyQj.当前题_.图(My当前P.Y).Location.Y = Get鼠标Y到LocationY(P, CInt(Panel1.Height * 0.97 - P.Height))
        End Select
        调整位置(P, GetLocation(My当前P), My当前P.X)
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    ''' <summary>
    ''' Aligns the right edge of the picture with 97% of the panel width, so the left edge goes to
    ''' 0.97 × width minus the picture width. As with Button7, only kinds 1 to 3 are matched.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim P As PictureBox
        P = GetPic(My当前P)
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).Location.X = Get鼠标x到LocationX(P, CInt(Panel1.Width * 0.97 - P.Width))
            Case 2
                MyQj.当前题_.棋(My当前P.Y).Location.X = Get鼠标x到LocationX(P, CInt(Panel1.Width * 0.97 - P.Width))
            Case 3
                MyQj.当前题_.图(My当前P.Y).Location.X = Get鼠标x到LocationX(P, CInt(Panel1.Width * 0.97 - P.Width))
        End Select
        调整位置(P, GetLocation(My当前P), My当前P.X)
        修改框初始化(My当前P.Y, My当前P.X)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Asks for new text for the selected string, redraws the string into its picture at the
    ''' current panel height, and re-places it.
    ''' </summary>
    Private Sub 修改串文字()
        Dim str As String
        str = InputBox("请输入重新文字", "讲义输入程序", MyQj.当前题_.串(My当前P.Y).串)
        ' The loop re-prompts until the text contains none of #, ! or $, offering the rejected
        ' text again as the default.
        Do While str.IndexOf("#") > -1 Or str.IndexOf("!") > -1 Or str.IndexOf("$") > -1
            Yu.YuClass.GetMsg("不能含有#!$字符", 0)
            str = InputBox("请输入重新文字", "讲义输入程序", str)
        Loop

        ' An empty result, which is also what InputBox returns on Cancel, leaves the string and
        ' the modified flag untouched.
        If str <> "" Then
            MyQj.当前题_.串(My当前P.Y).串 = str
            Dim P As PictureBox
            P = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(P, Panel1.Height)
            调整位置(P, MyQj.当前题_.串(My当前P.Y).Location, 1)
            Is修改过 = True
        End If
    End Sub

    ''' <summary>
    ''' A click on a layer that is already selected and being edited does nothing. Otherwise the
    ''' previous selection's frame and toolbar are hidden before the selection moves to string slot
    ''' 2.
    ''' </summary>
    Private Sub PictureBox串2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串2.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 2 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 1
        My当前P.Y = 2

        串单击处理()
    End Sub

    ''' <summary>
    ''' A double click retypes the text only when this string is already the selected layer being
    ''' edited. The first click of the pair selects it.
    ''' </summary>
    Private Sub PictureBox串2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串2.DoubleClick
        If MyIs编辑状态 = True Then
            If My当前P.X = 1 And My当前P.Y = 2 Then
                修改串文字()
            End If
        End If

    End Sub

    Private Sub PictureBox串2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串2.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub

    ''' <summary>
    ''' Releasing the right button deletes the current layer. With the left button, a release at
    ''' least 4 pixels away on either axis from the press point counts as a drag of the selected
    ''' string. Smaller moves are treated as plain clicks.
    ''' </summary>
    Private Sub PictureBox串2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串2.MouseUp
        Dim x As Integer, y As Integer
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If

        ' A string without a border is not selected, so it cannot be dragged.
        If PictureBox串2.BorderStyle = BorderStyle.None Then Exit Sub

        x = e.X - My之前鼠标p.X
        y = e.Y - My之前鼠标p.Y
        If Math.Abs(x) < 4 And Math.Abs(y) < 4 Then Exit Sub
        串MouseUP处理(x, y, 2)

    End Sub

    Private Sub PictureBox串3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串3.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 3 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 1
        My当前P.Y = 3
        串单击处理()
    End Sub

    Private Sub PictureBox棋1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox棋1.Click
        If MyIs编辑状态 Then
            If My当前P.X = 2 And My当前P.Y = 1 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 2
        My当前P.Y = 1
        棋单击处理()
    End Sub

    ''' <summary>
    ''' Edits board layer H at the clicked point according to the current mode in My棋子状态. The mouse
    ''' point is mapped from the cropped picture to full-board pixels, then to a board intersection,
    ''' and the occupancy grid is read into kgg.
    ''' </summary>
    Public Sub 棋盘Mousedown(ByVal H As Integer, ByVal e As MouseEventArgs)  '点体状态
        Dim MyqP As 一个棋盘类, 我的棋盘 As PictureBox, _
        twoP As System.Drawing.Point, P As System.Drawing.Point, kgg(,) As Integer
        Dim q As Boolean

        MyqP = MyQj.当前题_.棋(H)
        我的棋盘 = Get棋图(H)
        twoP = New Point
        twoP = MyQj.当前题_.棋(H).MyQP.切割像素Point全像素Point(New System.Drawing.Point(e.X, e.Y))
        P = MyQj.当前题_.棋(H).MyQP.像素PointTo棋盘Point(twoP)
        ' ReDim to (19, 19) gives indices 0 to 19, which covers every intersection of a 19-line
        ' board. kgg keeps the board as it was before this click and is later passed to 重画改变.
        ReDim kgg(19, 19)
        MyqP.带回棋盘Kgg(kgg)

        ' The branches are checked in order. Mode 0 removes a stone and only acts on an occupied
        ' point. Mode 10000 does nothing. For every other mode an occupied point is skipped before
        ' any placement is tried. The remaining modes place a letter (10002), a move number
        ' (10001), a value below -100, or an ordinary stone.
        If My棋子状态 = 0 Then
            If kgg(P.X, P.Y) <> 0 Then
                MyqP.删除一子(P.X, P.Y)
                MyqP.重画改变(kgg, 我的棋盘)
                Is修改过 = True
            End If
        ElseIf My棋子状态 = 10000 Then
        ElseIf kgg(P.X, P.Y) <> 0 Then
        ElseIf My棋子状态 = 10002 Then
            Call MyqP.添加一子(P.X, P.Y, 10002)
            MyqP.重画改变(kgg, 我的棋盘)
            改变鼠标()
            Is修改过 = True
        ElseIf My棋子状态 = 10001 Then
            Call MyqP.添加一子(P.X, P.Y, 10001)
            MyqP.重画改变(kgg, 我的棋盘)
            改变鼠标()
            Is修改过 = True
        ElseIf My棋子状态 < -100 Then  '设置数字
            Call MyqP.添加一子(P.X, P.Y, My棋子状态)
            Is修改过 = True
            MyqP.重画改变(kgg, 我的棋盘)
            改变鼠标()
        Else   '普通子
            ' An ordinary stone is placed only when QP(1).IsHave reports nothing at this point.
            If MyqP.QP(1).IsHave(P.X, P.Y) = False Then  '如果不是白子
                Call MyqP.添加一子(P.X, P.Y, My棋子状态)
                Is修改过 = True
                MyqP.重画改变(kgg, 我的棋盘)
                改变鼠标()
                Is修改过 = True
            End If
        End If
    End Sub
    Private Sub PictureBox棋1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox棋1.Disposed

    End Sub

    ''' <summary>
    ''' The press point is saved first so that MouseUp can measure a drag even when the board is not
    ''' selected. Stone editing only happens while the board is selected, which is shown by its
    ''' border.
    ''' </summary>
    Private Sub PictureBox棋1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋1.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
        If PictureBox棋1.BorderStyle = BorderStyle.None Then Exit Sub
        棋盘Mousedown(1, e)
    End Sub

    ''' <summary>
    ''' Same right-click delete and 4-pixel drag test as the string pictures, but a board can only
    ''' be dragged in mode 10000. In the other modes a press already edits stones.
    ''' </summary>
    Private Sub PictureBox棋1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋1.MouseUp
        Dim x As Integer, y As Integer
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If

        If PictureBox棋1.BorderStyle = BorderStyle.None Then Exit Sub
        If My棋子状态 <> 10000 Then Exit Sub

        x = e.X - My之前鼠标p.X
        y = e.Y - My之前鼠标p.Y
        If Math.Abs(x) < 4 And Math.Abs(y) < 4 Then Exit Sub
        棋MouseUP处理(x, y, 1)
    End Sub

    ''' <summary>
    ''' Clears all editing. The mode is set to 10000 before 改变鼠标 runs, so the current picture gets
    ''' the arrow cursor, and only after that is My当前P reset to (0,0).
    ''' </summary>
    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click
        Get当前图.BorderStyle = BorderStyle.None
        My棋子状态 = 10000
        改变鼠标()
        Panel2.Visible = False
        ToolStrip3.Visible = False
        My当前P.X = 0
        My当前P.Y = 0
        MyIs编辑状态 = False
    End Sub

    ''' <summary>
    ''' Ends editing of the selected layer. With nothing selected (X = 0) it returns at once.
    ''' </summary>
    Private Sub 框隐藏()
        If My当前P.X = 0 Then Exit Sub
        Get当前图.BorderStyle = BorderStyle.None
        Panel2.Visible = False
        MyIs编辑状态 = False
        ' For a board, the mode returns to 10000 and the arrow cursor is restored. This must
        ' happen while My当前P still names the board, because 改变鼠标 reads it. The selection is
        ' cleared at the end of the method.
        Select Case My当前P.X
            Case 1
                ToolStrip2.Visible = False
            Case 2
                My棋子状态 = 10000
                改变鼠标()
                ToolStrip3.Visible = False
            Case Else
                ToolStrip4.Visible = False
        End Select
        My当前P.X = 0
        My当前P.Y = 0
    End Sub

    ''' <summary>
    ''' Shows the current mode on the 棋子 menu item by copying the matching button's image: 0 delete,
    ''' -99 black, -100 white, 10002 letter, 10001 move, 10000 none. Every branch also updates the
    ''' cursor.
    ''' </summary>
    Private Sub 按钮颜色处理()
        If My棋子状态 = 0 Then
            ToolStripMenuItem棋子.Image = ToolStripButton删子.Image
            改变鼠标()
            Exit Sub
        ElseIf My棋子状态 = -99 Then
            ToolStripMenuItem棋子.Image = ToolStripButton黑子.Image
            改变鼠标()
            Exit Sub
        ElseIf My棋子状态 = -100 Then
            ToolStripMenuItem棋子.Image = ToolStripButton白子.Image
            改变鼠标()
            Exit Sub
        ElseIf My棋子状态 = 10002 Then
            ToolStripMenuItem棋子.Image = ToolStripButton字母.Image
            改变鼠标()
            Exit Sub
        ElseIf My棋子状态 = 10001 Then
            ToolStripMenuItem棋子.Image = ToolStripButton落子.Image
            改变鼠标()
            Exit Sub
        ElseIf My棋子状态 = 10000 Then
            ToolStripMenuItem棋子.Image = ToolStripButton无事.Image
            改变鼠标()
            Exit Sub
        End If

        ' Any other mode value, such as a number chosen through the special button, shows the
        ' special image.
        ToolStripMenuItem棋子.Image = ToolStripButton特殊.Image
        改变鼠标()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Builds a cursor that previews what the next click will place on the selected board.
    ''' </summary>
    Private Sub 改变鼠标()
        Dim P As PictureBox, MyqP As 一个棋盘类, b As Bitmap, g As Graphics, MySt As Integer
        Dim MyZM As F棋盘, po As Point, zz As System.Windows.Forms.Cursor, ic As System.IntPtr
        P = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        If My棋子状态 = 10000 Then
            P.Cursor = Cursors.Arrow
            Exit Sub
        End If

        ' The preview is drawn into a 32×32 bitmap, and that image becomes the cursor through an
        ' icon handle.
        b = New Bitmap(32, 32)
        g = Graphics.FromImage(b)
        MySt = 计算下一手数值()
        ' A value of 0 means no preview can be drawn. This happens in delete mode, because 计算下一手数值
        ' returns the mode itself, so the no-entry cursor is shown.
        If MySt = 0 Then
            g.Dispose() : b.Dispose()
            P.Cursor = Cursors.No
            Exit Sub
        End If
        Dim ge As Integer
        ' The stone size follows the board's grid spacing Ge in steps. For example, Ge 25 is not
        ' under 23 but is under 27, so it gives 20. Ge 32 or more gives 24.
        If MyqP.MyQP.Ge < 18 Then
            ge = 16
        ElseIf MyqP.MyQP.Ge < 23 Then
            ge = 18
        ElseIf MyqP.MyQP.Ge < 27 Then
            ge = 20
        ElseIf MyqP.MyQP.Ge < 32 Then
            ge = 22
        Else
            ge = 24
        End If
        MyZM = New F棋盘(ge, 19)
        po = New Point(1, 1)
        MyZM.画一子(po, g, MySt)
        ic = b.GetHicon()
        g.Dispose() : b.Dispose()
        zz = New System.Windows.Forms.Cursor(ic)
        P.Cursor = zz

    End Sub
    ''' <summary>
    ''' Returns the value the next click would place. Idle mode returns 0, move mode returns the
    ''' board's next move number, letter mode returns the board's next letter, and every other mode
    ''' returns the mode value itself.
    ''' </summary>
    Private Function 计算下一手数值() As Integer
        Dim MyqP As 一个棋盘类
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        If My棋子状态 = 10000 Then

            Return 0
        ElseIf My棋子状态 = 10001 Then
            Return MyqP.下一手数子

        ElseIf My棋子状态 = 10002 Then
            Return MyqP.下一手字母

        Else
            Return My棋子状态
        End If
    End Function
    ''' <summary>
    ''' Adds a text layer in the lowest free string slot, copied from the template MyQjF.JJ串. It is
    ''' appended to the end of the layer order, drawn, and selected for editing.
    ''' </summary>
    Private Sub 添加文字层()
        Dim i As Integer
        If MyIs编辑状态 Then 框隐藏()
        ' Get最小空位置 returns 0 when no slot is free, and in that case nothing is added.
        i = MyQj.当前题_.Get最小空位置(1)
        If i = 0 Then
            Yu.YuClass.GetMsg("最多10个文字串", 0)
            Exit Sub
        End If
        MyQj.当前题_.串(i) = MyQjF.JJ串.Copy
        ToolStrip2.Visible = False
        ToolStrip3.Visible = False
        Panel2.Visible = False
        ' 层次 lists the layers in order as (kind, slot) pairs, and 层次zs is their count. The new
        ' entry goes after the last one.
        MyQj.当前题_.层次zs = MyQj.当前题_.层次zs + 1
        MyQj.当前题_.层次(MyQj.当前题_.层次zs).X = 1
        MyQj.当前题_.层次(MyQj.当前题_.层次zs).Y = i
        Is修改过 = True
        画一层(MyQj.当前题_.层次(MyQj.当前题_.层次zs))
        My当前P = MyQj.当前题_.层次(MyQj.当前题_.层次zs)
        串单击处理()
    End Sub
    ''' <summary>
    ''' Adds a board layer the same way, copied from the template MyQjF.JJ棋. A returned slot of 0
    ''' refuses the addition.
    ''' </summary>
    Private Sub 添加棋盘层()
        Dim i As Integer
        i = MyQj.当前题_.Get最小空位置(2)
        If i = 0 Then
            Yu.YuClass.GetMsg("最多6个围棋图", 0)
            Exit Sub
        End If
        MyQj.当前题_.棋(i) = MyQjF.JJ棋.Copy
        ToolStrip2.Visible = False
        ToolStrip3.Visible = False
        Panel2.Visible = False
        MyQj.当前题_.层次zs = MyQj.当前题_.层次zs + 1
        MyQj.当前题_.层次(MyQj.当前题_.层次zs).X = 2
        MyQj.当前题_.层次(MyQj.当前题_.层次zs).Y = i
        画一层(MyQj.当前题_.层次(MyQj.当前题_.层次zs))
        My当前P = MyQj.当前题_.层次(MyQj.当前题_.层次zs)
        棋单击处理()
    End Sub
    Private Sub PictureBox棋2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox棋2.Click
        If MyIs编辑状态 Then
            If My当前P.X = 2 And My当前P.Y = 2 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 2
        My当前P.Y = 2
        棋单击处理()
    End Sub

    Private Sub PictureBox棋2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋2.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
        If PictureBox棋2.BorderStyle = BorderStyle.None Then Exit Sub
        棋盘Mousedown(2, e)

    End Sub

    Private Sub PictureBox棋2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋2.MouseUp
        Dim x As Integer, y As Integer
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If

        If PictureBox棋2.BorderStyle = BorderStyle.None Then Exit Sub
        If My棋子状态 <> 10000 Then Exit Sub

        x = e.X - My之前鼠标p.X
        y = e.Y - My之前鼠标p.Y
        If Math.Abs(x) < 4 And Math.Abs(y) < 4 Then Exit Sub
        棋MouseUP处理(x, y, 2)
    End Sub

    Private Sub ToolStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked

    End Sub

    ''' <summary>
    ''' Asks for a font size for the selected string. Non-numeric input gives Val 0, which fails the
    ''' 8–47 range check, so the string is left unchanged.
    ''' </summary>
    Private Sub ToolStripTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim zz As 讲义输入.SH.讲义文字串类, MyZs As String
        zz = MyQj.当前题_.串(My当前P.Y)

        MyZs = InputBox("请输入字体大小（8-47）", "建议12-30", CStr(zz.字体大小))
        If Val(MyZs) < 8 Or Val(MyZs) > 47 Then Exit Sub
        zz.字体大小 = CShort(Val(MyZs))
        Dim p As PictureBox
        p = Get当前图()
        MyQj.当前题_.串(My当前P.Y).写字(p, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
    End Sub

    ''' <summary>
    ''' Changes the selected board to an n×n board and shows the whole of it from (1,1) to (n,n).
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim MyqP As 一个棋盘类, P As PictureBox, str As String, Iis As Integer, MySize As Integer

        MyqP = MyQj.当前题_.棋(My当前P.Y)
        Iis = MyqP.Size
        str = InputBox("请输入棋盘路数（n*n)")
        MySize = CInt(Val(str))
        ' The same size, Cancel (Val of "" is 0), or a size outside 4–19 all leave the board
        ' unchanged.
        If MySize = Iis Then Exit Sub
        If MySize < 4 Or MySize > 19 Then Exit Sub

        ' The new size may not be smaller than the value Get落子解答最大Size reports. For example, if
        ' that value is 13, entering 11 is refused and 15 is accepted.
        If MySize < MyqP.Get落子解答最大Size Then
            Yu.YuClass.GetMsg("落子或解答中有大数，调整失败！", 0)
            Exit Sub
        End If

        MyqP.Size = MySize
        MyqP.起步P = New Point(1, 1)
        MyqP.结束P = New Point(MySize, MySize)
        P = Get当前图()
        MyqP.清空重画(P, Panel1.Height)
        调整位置(P, MyqP.Location, My当前P.X)
        Is修改过 = True
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

    End Sub

    ''' <summary>
    ''' Shows only an n×n corner of the board. n must be between 4 and the board size, and the
    ''' direction entered picks the corner.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim MySize As Integer, a As Integer, b As Integer, MyqP As 一个棋盘类, str As String, P As PictureBox

        MyqP = MyQj.当前题_.棋(My当前P.Y)
        P = Get当前图()
        a = MyqP.结束P.X
        str = InputBox("请输入切割棋盘路数（4-" & MyqP.Size.ToString & ")")
        MySize = CInt(Val(str))
        If MySize < 4 Or MySize > MyqP.Size Then Exit Sub

        str = InputBox("请指定切割方向（1左上2.左下3.右上4.右下）")

        b = CInt(Val(str))

        ' The corners work out as follows for a 19 board with n = 9. Direction 2 gives start
        ' (1,11) and end (9,19). Direction 3 gives (11,1) to (19,9). Direction 4 gives (11,11) to
        ' (19,19).
        Select Case b
            Case 2
                MyqP.起步P = New Point(1, MyqP.Size - MySize + 1)
                MyqP.结束P = New Point(MySize, MyqP.Size)
            Case 3
                MyqP.起步P = New Point(MyqP.Size - MySize + 1, 1)
                MyqP.结束P = New Point(MyqP.Size, MySize)
            Case 4
                MyqP.起步P = New Point(MyqP.Size - MySize + 1, MyqP.Size - MySize + 1)
                MyqP.结束P = New Point(MyqP.Size, MyqP.Size)
            ' Direction 1 and any other input, including Cancel, give the top-left corner.
            Case Else
                MyqP.起步P = New Point(1, 1)
                MyqP.结束P = New Point(MySize, MySize)
        End Select

        MyqP.清空重画(P, Panel1.Height)
        调整位置(P, MyqP.Location, My当前P.X)
        Is修改过 = True

    End Sub

    Private Sub ToolStripButton无事_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton无事.Click
        My棋子状态 = 10000
        按钮颜色处理()
    End Sub

    ''' <summary>
    ''' Switches to black-stone mode (-99). The board is fully redrawn only when leaving move mode
    ''' 10001. From any other mode only the mode value changes. The white, letter and special
    ''' buttons follow the same rule.
    ''' </summary>
    Private Sub ToolStripButton黑子_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton黑子.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        If My棋子状态 = 10001 Then
            My棋子状态 = -99
            MyqP.清空重画(v, Panel1.Height)
        Else
            My棋子状态 = -99
        End If
        按钮颜色处理()
    End Sub

    Private Sub ToolStripButton落子_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton落子.Click
        My棋子状态 = 10001
        按钮颜色处理()
    End Sub

    Private Sub ToolStripButton白子_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton白子.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        If My棋子状态 = 10001 Then
            My棋子状态 = -100
            MyqP.清空重画(v, Panel1.Height)
        Else
            My棋子状态 = -100
        End If
        按钮颜色处理()
    End Sub

    ''' <summary>
    ''' The special value comes from the selection form. A return of 0 cancels and leaves the mode
    ''' as it was.
    ''' </summary>
    Private Sub ToolStripButton特殊_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton特殊.Click
        Dim i As Integer, v As PictureBox, MyqP As 一个棋盘类
        i = My.Forms.Form按钮选择.返回数字(My棋子状态)
        If i = 0 Then Exit Sub
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        If My棋子状态 = 10001 Then
            My棋子状态 = i
            MyqP.清空重画(v, Panel1.Height)
        Else
            My棋子状态 = i
        End If
        按钮颜色处理()
    End Sub

    Private Sub ToolStripButton字母_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton字母.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        If My棋子状态 = 10001 Then
            My棋子状态 = 10002
            MyqP.清空重画(v, Panel1.Height)
        Else
            My棋子状态 = 10002
        End If
        按钮颜色处理()
    End Sub


    ''' <summary>
    ''' Rotates the board contents with direction code 3 and marks the problem modified. It then
    ''' clears and redraws the picture, because the whole board may have changed.
    ''' ToolStripMenuItem12 does the same with code 2.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.旋转8个方向(3)
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.旋转8个方向(2)
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub

    ''' <summary>
    ''' Shifts the board contents left, then redraws. The next three handlers shift right, up and
    ''' down the same way.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.左移()
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.右移()
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.上移()
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub


    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.下移()
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub

    ''' <summary>
    ''' Applies 笑脸转换 to the board and redraws. The next handler does the same with 数成子.
    ''' </summary>
    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.笑脸转换()
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        Dim v As PictureBox, MyqP As 一个棋盘类
        v = GetPic(My当前P)
        MyqP = MyQj.当前题_.棋(My当前P.Y)
        MyqP.数成子()
        Is修改过 = True
        MyqP.清空重画(v, Panel1.Height)
    End Sub

    Private Sub ToolStripButton黑子_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton黒先_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the answer-input dialog for the selected board and marks the problem modified only
    ''' when 输入解答 returns True.
    ''' </summary>
    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        Dim MyqP As 一个棋盘类, 我的输入 As Form选择解答输入

        MyqP = MyQj.当前题_.棋(My当前P.Y)
        我的输入 = New Form选择解答输入
        If 我的输入.输入解答(MyqP) Then
            Is修改过 = True
        End If

    End Sub

    ''' <summary>
    ''' The page is saved first, so that what is stored under 当前题存储号 includes the current edits when
    ''' the presentation starts from that number.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        保存页()
        My.Forms.Form讲义演示.开始(MyQj.当前题存储号)
    End Sub

    ''' <summary>
    ''' Selects board slot 3 in the same way as the other board pictures.
    ''' </summary>
    Private Sub PictureBox棋3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox棋3.Click
        If MyIs编辑状态 Then
            If My当前P.X = 2 And My当前P.Y = 3 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 2
        My当前P.Y = 3
        棋单击处理()
    End Sub
    Private Sub PictureBox串3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串3.DoubleClick
        If MyIs编辑状态 = True Then
            If My当前P.X = 1 And My当前P.Y = 3 Then
                修改串文字()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the press point for string slot 3, which MouseUp would use to measure a drag.
    ''' </summary>
    Private Sub PictureBox串3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串3.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
End Class
