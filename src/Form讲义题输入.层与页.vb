' Handles the form's layer and page editing: mouse events on the text (串), board (棋) and picture
' (图) boxes, the toolbar and menu commands that resize, restyle or replace the selected item, and
' the commands that add, delete, move and step between pages. The selection lives in My当前P. Its X
' is the kind of item (1 text, 2 board, 3 picture, 0 none) and its Y is the slot, and the commands
' read the item from MyQj.当前题_ through that pair. A press stores its point in My之前鼠标p, and the
' release compares against it to tell a click from a drag; only a box with a border set hands
' drags on, and leaving edit mode clears that border. Edits set Is修改过, and the next, previous,
' jump and new-page commands first call 保存页 while it is set, then rebuild 当前题_ from the library
' string and call 由当前题开始.
Imports 讲义输入.OBRONO
Imports 讲义输入.SH
Imports 讲义输入.Yu.YuClass

Partial Public Class Form讲义题输入
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Right button asks to delete the current layer; with a border set, a release at least 4
    ''' pixels from the press on either axis is a drag of text slot 3. For example, a press at
    ''' (10,10) and release at (13,12) gives (3,2) and counts as a click, while a release at (16,12)
    ''' goes on to 串MouseUP处理.
    ''' </summary>
    Private Sub PictureBox串3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串3.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox串3.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            ' Movement under 4 pixels on both axes is left to the Click handler rather than
            ' treated as a drag, so a shift of (3,-2) stops here and (5,0) does not.
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            串MouseUP处理(X差, Y差, 3)
        End If
    End Sub
    ''' <summary>
    ''' Opens the answer input form for the selected board; the page is marked changed only when
    ''' 输入解答 returns True.
    ''' </summary>
    Private Sub ToolStripMenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem22.Click
        Dim Q棋盘 As 一个棋盘类 = MyQj.当前题_.棋(My当前P.Y)
        Dim z As New Form死活解答输入
        If z.输入解答(Q棋盘) Then Is修改过 = True
    End Sub
    ''' <summary>
    ''' Same pattern with Form落子输入.输入落子 for stone entry on the selected board.
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        Dim Q棋盘 As 一个棋盘类 = MyQj.当前题_.棋(My当前P.Y)
        If Form落子输入.输入落子(Q棋盘) Then Is修改过 = True
    End Sub
    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click

    End Sub
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click

    End Sub
    ''' <summary>
    ''' Calls 换HB on the selected board, then clears and redraws its picture box at the height of
    ''' Panel1.
    ''' </summary>
    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem25.Click
        Dim z图片 As PictureBox
        z图片 = GetPic(My当前P)
        Dim Q棋盘 As 一个棋盘类 = MyQj.当前题_.棋(My当前P.Y)
        Q棋盘.换HB()
        Is修改过 = True
        Q棋盘.清空重画(z图片, Panel1.Height)
    End Sub
    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Deletes the selected layer after confirmation, and does nothing when no item is selected (X
    ''' is 0) or the user declines. 计算层 turns the kind and slot pair into the layer number that 删除一层
    ''' takes. The frame is hidden and the selection reset to (0,0) before 重新显示 redraws the page, so
    ''' nothing still points at the removed slot.
    ''' </summary>
    Private Sub 删除当前层()
        If My当前P.X = 0 Then Exit Sub
        If Not GetMsg("将删除当前层请确认！", 1) Then Exit Sub
        Dim N层 As Integer = MyQj.当前题_.计算层(My当前P.X, My当前P.Y)
        MyQj.当前题_.删除一层(N层)
        框隐藏()
        My当前P.X = 0
        My当前P.Y = 0
        重新显示()
    End Sub

    Private Sub TextBox层数_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TextBox层数_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label层数_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label层数.Click
        Dim N现在层 As Integer = MyQj.当前题_.计算层(My当前P.X, My当前P.Y)
        ' The prompt shows the range 1 to 层次zs and defaults to the current layer; Val then CInt
        ' turn the text into a whole number, so "2.6" gives 3 and "abc" gives 0.
        Dim N As Integer = CInt(Val(InputBox("层移动请输入移动到第几层？(1-" & MyQj.当前题_.层次zs.ToString & ")", "当前是第" & N现在层.ToString & "层", N现在层.ToString)))
        ' A result of 0 (cancel, blank or non-numeric), the current layer or one outside 1 to 层次zs
        ' means no move.
        If N = N现在层 Or N < 1 Or N > MyQj.当前题_.层次zs Then Exit Sub
        ' Moves the layer from position N现在层 to N, and the label then shows N as the selected
        ' item's layer.
        MyQj.当前题_.层移动(N现在层, N)
        GetMsg("成功移动到第" & N.ToString & "层", 0)
        Label层数.Text = N.ToString
        Is修改过 = True
    End Sub
    ''' <summary>
    ''' Enlarges the stones of the selected board by one step, capped at 40; My当前P.Y is taken as the
    ''' board slot, so a board must be the selection.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Dim Q棋盘 As 一个棋盘类 = MyQj.当前题_.棋(My当前P.Y)
        If Q棋盘.棋子像素百分比 < 40 Then Q棋盘.棋子像素百分比 += 1
        Dim KK As PictureBox = Get当前图()
        ' Redraws first, then rebuilds the edit frame and repositions from the board's Location,
        ' so both follow the redrawn picture.
        Q棋盘.清空重画(KK, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(KK, Q棋盘.Location, My当前P.X)
    End Sub
    ''' <summary>
    ''' Shrinks stones by one step with -30 as the floor; together with the cap of 40, this keeps
    ''' 棋子像素百分比 in the range -30 to 40.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Dim Q棋盘 As 一个棋盘类 = MyQj.当前题_.棋(My当前P.Y)
        If Q棋盘.棋子像素百分比 > -30 Then Q棋盘.棋子像素百分比 -= 1
        Dim KK As PictureBox = Get当前图()
        Q棋盘.清空重画(KK, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(KK, Q棋盘.Location, My当前P.X)
    End Sub
    ''' <summary>
    ''' The box shows and accepts the value offset by 40, so the range 10 to 80 maps to the stored
    ''' range -30 to 40: entering 65 stores 25, and a stored 0 appears as 40.
    ''' </summary>
    Private Sub ToolStripTextBox像素_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Q棋盘 As 一个棋盘类 = MyQj.当前题_.棋(My当前P.Y)
        Dim NTT As String = InputBox("请输入棋子大小（10-80）", "建议25-65", Q棋盘.棋子像素百分比 + 40)
        ' Blank or cancelled input gives Val 0 and exits here, as does anything outside 10 to 80.
        If Val(NTT) <= 9 Or Val(NTT) >= 81 Then Exit Sub
        Q棋盘.棋子像素百分比 = Val(NTT) - 40
        Dim KK As PictureBox = Get当前图()
        Q棋盘.清空重画(KK, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(KK, Q棋盘.Location, My当前P.X)
    End Sub

    ''' <summary>
    ''' Every press records its point for the release handler; only a bordered board also gets
    ''' 棋盘Mousedown with its slot, 3.
    ''' </summary>
    Private Sub PictureBox棋3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋3.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
        If PictureBox棋3.BorderStyle <> BorderStyle.None Then 棋盘Mousedown(3, e)
    End Sub
    Private Sub PictureBox棋3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋3.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox棋3.BorderStyle <> BorderStyle.None Then
            ' The drag of the board is only considered while My棋子状态 is 10000; any other value ends
            ' the release here.
            If My棋子状态 <> 10000 Then Exit Sub '移动中
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            棋MouseUP处理(X差, Y差, 3)
        End If
    End Sub

    ''' <summary>
    ''' Selects board slot 4. In edit mode, a click on the board that is already selected does
    ''' nothing; otherwise the previous frame is hidden before the selection moves to (2,4) and
    ''' 棋单击处理 runs.
    ''' </summary>
    Private Sub PictureBox棋4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox棋4.Click
        If MyIs编辑状态 Then
            If My当前P.X = 2 And My当前P.Y = 4 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 2
        My当前P.Y = 4
        棋单击处理()
    End Sub
    Private Sub PictureBox棋4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋4.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
        If PictureBox棋4.BorderStyle <> BorderStyle.None Then 棋盘Mousedown(4, e)
    End Sub
    Private Sub PictureBox棋4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋4.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox棋4.BorderStyle <> BorderStyle.None Then
            If My棋子状态 <> 10000 Then Exit Sub '移动中
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            棋MouseUP处理(X差, Y差, 4)
        End If
    End Sub

    Private Sub PictureBox串4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串4.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 4 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 1
        My当前P.Y = 4
        串单击处理()
    End Sub
    ''' <summary>
    ''' Acts only in edit mode and only if this string is the selected one; by then, the Click
    ''' raised by the first press of the double-click has already set My当前P.
    ''' </summary>
    Private Sub PictureBox串4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串4.DoubleClick
        If Not MyIs编辑状态 Then Exit Sub
        If My当前P.X <> 1 Or My当前P.Y <> 4 Then Exit Sub
        修改串文字()
    End Sub
    ''' <summary>
    ''' Records the press point that the release handler uses to tell a click from a drag.
    ''' </summary>
    Private Sub PictureBox串4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串4.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    ''' <summary>
    ''' Same selection logic as PictureBox串4_Click, for text slot 5.
    ''' </summary>
    Private Sub PictureBox串5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串5.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 5 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 1
        My当前P.Y = 5
        串单击处理()
    End Sub
    Private Sub PictureBox串5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串5.DoubleClick
        If Not MyIs编辑状态 Then Exit Sub
        If My当前P.X <> 1 Or My当前P.Y <> 5 Then Exit Sub
        修改串文字()
    End Sub
    Private Sub PictureBox串5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串5.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    ''' <summary>
    ''' Same selection logic, for text slot 6.
    ''' </summary>
    Private Sub PictureBox串6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串6.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 6 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 1
        My当前P.Y = 6
        串单击处理()
    End Sub
    Private Sub PictureBox串6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox串6.DoubleClick
        If Not MyIs编辑状态 Then Exit Sub
        If My当前P.X <> 1 Or My当前P.Y <> 6 Then Exit Sub
        修改串文字()
    End Sub
    Private Sub PictureBox串6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串6.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub

    ''' <summary>
    ''' Same as PictureBox串3_MouseUp, but the drag goes to text slot 4.
    ''' </summary>
    Private Sub PictureBox串4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串4.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox串4.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            串MouseUP处理(X差, Y差, 4)
        End If
    End Sub
    Private Sub PictureBox串5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串5.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox串5.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            串MouseUP处理(X差, Y差, 5)
        End If
    End Sub
    Private Sub PictureBox串6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串6.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox串6.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            串MouseUP处理(X差, Y差, 6)
        End If
    End Sub

    ''' <summary>
    ''' Same selection logic as PictureBox棋4_Click, for board slot 5.
    ''' </summary>
    Private Sub PictureBox棋5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox棋5.Click
        If MyIs编辑状态 Then
            If My当前P.X = 2 And My当前P.Y = 5 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 2
        My当前P.Y = 5
        棋单击处理()
    End Sub
    Private Sub PictureBox棋6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox棋6.Click
        If MyIs编辑状态 Then
            If My当前P.X = 2 And My当前P.Y = 6 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 2
        My当前P.Y = 6
        棋单击处理()
    End Sub
    Private Sub PictureBox棋5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋5.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
        If PictureBox棋5.BorderStyle <> BorderStyle.None Then 棋盘Mousedown(5, e)
    End Sub
    Private Sub PictureBox棋6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋6.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
        If PictureBox棋6.BorderStyle <> BorderStyle.None Then 棋盘Mousedown(6, e)
    End Sub
    ''' <summary>
    ''' Same release logic as PictureBox棋3_MouseUp, for board slot 5.
    ''' </summary>
    Private Sub PictureBox棋5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋5.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox棋5.BorderStyle <> BorderStyle.None Then
            If My棋子状态 <> 10000 Then Exit Sub '移动中
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            棋MouseUP处理(X差, Y差, 5)
        End If
    End Sub
    Private Sub PictureBox棋6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox棋6.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox棋6.BorderStyle <> BorderStyle.None Then
            If My棋子状态 <> 10000 Then Exit Sub '移动中
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            棋MouseUP处理(X差, Y差, 6)
        End If
    End Sub

    ''' <summary>
    ''' Adds page T. An empty current page (no layers) is replaced in its library slot; otherwise T
    ''' goes right after the current page. Both paths rebuild 当前题_ from T's string and restart the
    ''' display with 由当前题开始.
    ''' </summary>
    Private Sub 全新页(ByVal T As 讲义题)
        If Is修改过 Then 保存页()
        Dim ST = T.MeToStr
        If MyQj.当前题_.层次zs = 0 Then
            ' Replacing an empty page with another empty one would change nothing, so it is
            ' refused.
            If T.层次zs = 0 Then GetMsg("当前页是空页，新页也是空页没有意义！", 0) : Exit Sub
            MyQj.当前库_.题J(MyQj.当前题存储号) = ST
            Is修改过 = True
            MyQj.当前题_ = New 讲义题(ST)
            由当前题开始()
            GetMsg("当前页是空页，成功导入页在当前页", 0)
            Exit Sub
        End If
        ' The message gives the new page's number, 当前题存储号 + 1, before the index moves.
        GetMsg("成功添加新页在第(" & (MyQj.当前题存储号 + 1).ToString & ")页", 0)
        ' When the current page is the last, as with page 5 of 5, the new page is appended and
        ' becomes page 6. Otherwise, as with page 2 of 5, it is inserted at 3 and the index steps
        ' to 3.
        If MyQj.当前题存储号 = MyQj.当前库_.Z总数 Then
            MyQj.当前库_.添加(ST)
            MyQj.当前题存储号 = MyQj.当前库_.Z总数
        Else
            MyQj.当前库_.插入一题(ST, MyQj.当前题存储号 + 1)
            MyQj.当前题存储号 += 1
        End If
        Is修改过 = True
        MyQj.当前题_ = New 讲义题(ST)
        由当前题开始()
    End Sub
    ''' <summary>
    ''' Next page: saves pending edits and stops at the last page (index equal to Z总数); otherwise it
    ''' loads the following page's string.
    ''' </summary>
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        If Is修改过 Then 保存页()
        If MyQj.当前题存储号 >= MyQj.当前库_.Z总数 Then
            GetMsg("最后一页！", 0)
            Exit Sub
        End If
        MyQj.当前题存储号 += 1
        MyQj.当前题_ = New 讲义题(MyQj.当前库_.题J(MyQj.当前题存储号))
        由当前题开始()
    End Sub
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        If Is修改过 Then 保存页()
        ' Pages are numbered from 1, so an index below 2 means the first page.
        If MyQj.当前题存储号 < 2 Then
            GetMsg("已经是第一页", 0)
            Exit Sub
        End If
        MyQj.当前题存储号 -= 1
        MyQj.当前题_ = New 讲义题(MyQj.当前库_.题J(MyQj.当前题存储号))
        由当前题开始()
    End Sub
    ''' <summary>
    ''' Deletes the current page after confirmation, without calling 保存页 first.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim Ncurrent As Integer = MyQj.当前题存储号
        ' An index of 0 or past Z总数 does not name a stored page.
        If Ncurrent = 0 Or Ncurrent > MyQj.当前库_.Z总数 Then
            GetMsg("删除本页失败", 0)
            Exit Sub
        End If
        If GetMsg("将删除本页，是否继续？", 1) = False Then Exit Sub
        ' Only a page with more than one layer is kept in 隐形库, added through 添加_NO重复; a page with
        ' one or no layers is dropped without a copy.
        If MyQj.当前题_.层次zs > 1 Then
            MyQj.隐形库.添加_NO重复(MyQj.当前题_.MeToStr())
            GetMsg("成功删除一页，自动保存在隐形库最后一题", 0)
        End If
        MyQj.当前库_.删除一题(Ncurrent)
        ' The index steps back unless it is already 1. Deleting page 3 of 3 leaves page 2 shown,
        ' while deleting page 1 of 3 shows the former page 2, which now sits at 1.
        If MyQj.当前题存储号 > 1 Then
            MyQj.当前题存储号 -= 1
        End If
        MyQj.当前题_ = New 讲义题(MyQj.当前库_.题J(MyQj.当前题存储号))
        由当前题开始()
    End Sub

    Private Sub ToolStripLabel编号_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel编号.Click
        If Is修改过 Then 保存页()    '自动保存
        ' The typed number goes through Val and CInt. A 0 from cancel, blank or non-numeric text,
        ' or a number above Z总数, leaves the page unchanged.
        Dim N As Integer = CInt(Val(InputBox("请选择跳转到？页（1-" & MyQj.当前库_.Z总数.ToString & ")")))
        If N = 0 Or N > MyQj.当前库_.Z总数 Then Exit Sub
        MyQj.当前题存储号 = N
        MyQj.当前题_ = New 讲义题(MyQj.当前库_.题J(MyQj.当前题存储号))
        由当前题开始()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Same jump as ToolStripLabel编号_Click.
    ''' </summary>
    Private Sub Label页码_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Is修改过 Then 保存页()    '自动保存
        Dim N As Integer = CInt(Val(InputBox("请选择跳转到？页（1-" & MyQj.当前库_.Z总数.ToString & ")")))
        If N = 0 Or N > MyQj.当前库_.Z总数 Then Exit Sub
        MyQj.当前题存储号 = N
        MyQj.当前题_ = New 讲义题(MyQj.当前库_.题J(MyQj.当前题存储号))
        由当前题开始()
    End Sub

    ''' <summary>
    ''' Adds a picture layer in the lowest free picture slot; Get最小空位置(3) returns 0 when every slot
    ''' is taken. The slot gets a copy of MyQjF.JJ图, and a new layer entry at index 层次zs records
    ''' kind 3 and the slot. The layer is then drawn and selected, and 图片单击处理 runs.
    ''' </summary>
    Private Sub 添加图片层()
        Dim N空B As Integer = MyQj.当前题_.Get最小空位置(3)
        If N空B = 0 Then
            GetMsg("最多6个图片", 0)
            Exit Sub
        End If
        ' Hides the other toolstrips and Panel2 before the picture takes the selection.
        ToolStrip2.Visible = False
        ToolStrip3.Visible = False
        Panel2.Visible = False
        MyQj.当前题_.图(N空B) = MyQjF.JJ图.Copy
        ' The count is raised before the entry is filled, so 层次(层次zs) addresses the new last
        ' layer.
        MyQj.当前题_.层次zs += 1
        MyQj.当前题_.层次(MyQj.当前题_.层次zs).X = 3
        MyQj.当前题_.层次(MyQj.当前题_.层次zs).Y = N空B
        画一层(MyQj.当前题_.层次(MyQj.当前题_.层次zs))
        My当前P = New System.Drawing.Point(MyQj.当前题_.层次(MyQj.当前题_.层次zs))
        图片单击处理()
    End Sub

    ''' <summary>
    ''' Selects picture slot 1, with the same rules as the board and text clicks.
    ''' </summary>
    Private Sub PictureBox图片1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox图片1.Click
        If MyIs编辑状态 Then
            If My当前P.X = 3 And My当前P.Y = 1 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 3
        My当前P.Y = 1
        图片单击处理()
    End Sub

    ''' <summary>
    ''' Leaves edit mode. It removes the border of the selected box, which makes the MouseUp
    ''' handlers skip drag handling, then hides the editing panel and toolstrip. Get当前图 runs while
    ''' My当前P still names the item, and only afterwards is the selection cleared to (0,0).
    ''' </summary>
    Private Sub ToolStripButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton24.Click
        Get当前图().BorderStyle = BorderStyle.None
        Panel2.Visible = False
        ToolStrip4.Visible = False
        My当前P.X = 0
        My当前P.Y = 0
        MyIs编辑状态 = False
    End Sub
    ''' <summary>
    ''' Grows the selected picture by one size step, with no upper cap here, redraws it, then
    ''' rebuilds and repositions the edit frame.
    ''' </summary>
    Private Sub ToolStripButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton22.Click
        MyQj.当前题_.图(My当前P.Y).大小 += 1
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.图(My当前P.Y).画图片(KK, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
    End Sub
    Private Sub ToolStripButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton23.Click
        ' 3 is the least size, so it is not shrunk further.
        If MyQj.当前题_.图(My当前P.Y).大小 <= 3 Then Exit Sub
        MyQj.当前题_.图(My当前P.Y).大小 -= 1
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.图(My当前P.Y).画图片(KK, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
    End Sub
    Private Sub ToolStripTextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ST = InputBox("请输入图片大小（3-60）", "建议10-30", MyQj.当前题_.图(My当前P.Y).大小.ToString)
        ' Typed sizes outside 3 to 60 are ignored, including the 0 that Val gives for blank or
        ' cancelled input.
        If Val(ST) < 3 Or Val(ST) > 60 Then Exit Sub
        MyQj.当前题_.图(My当前P.Y).大小 = Val(ST)
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.图(My当前P.Y).画图片(KK, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
    End Sub
    ''' <summary>
    ''' Switches the selected picture to image number H. The same number returns at once, so no
    ''' redraw happens and the page is not marked changed; otherwise the new image is drawn and the
    ''' frame is rebuilt around it.
    ''' </summary>
    Private Sub 当前图片重画(ByVal H As Integer)
        Dim T图片类 As 讲义图片类 = MyQj.当前题_.图(My当前P.Y)
        If T图片类.图片编号 = H Then Exit Sub
        T图片类.图片编号 = H
        Dim KK As PictureBox = Get当前图()
        T图片类.画图片(KK, Panel1.Height)
        Is修改过 = True
        修改框初始化(My当前P.Y, My当前P.X)
        调整位置(GetPic(My当前P), GetLocation(My当前P), My当前P.X)
    End Sub

    Private Sub PictureBox图片1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片1.MouseDoubleClick
        ' Get题H returns the chosen image number; anything below 1 means no choice, and the picture
        ' is left unchanged.
        Dim h As Integer = Form挑选图片.Get题H()    '选择图片编号
        If h < 1 Then Exit Sub
        当前图片重画(h)
    End Sub
    Private Sub PictureBox图片1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片1.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    ''' <summary>
    ''' Same release logic as the text boxes, passing picture slot 1 to 图片MouseUP处理.
    ''' </summary>
    Private Sub PictureBox图片1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox图片1.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            图片MouseUP处理(X差, Y差, 1)
        End If
    End Sub

    Private Sub PictureBox图片2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox图片2.Click
        If MyIs编辑状态 Then
            If My当前P.X = 3 And My当前P.Y = 2 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 3
        My当前P.Y = 2
        图片单击处理()
    End Sub
    Private Sub PictureBox图片3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox图片3.Click
        If MyIs编辑状态 Then
            If My当前P.X = 3 And My当前P.Y = 3 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 3
        My当前P.Y = 3
        图片单击处理()
    End Sub
    Private Sub PictureBox图片4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox图片4.Click
        If MyIs编辑状态 Then
            If My当前P.X = 3 And My当前P.Y = 4 Then Exit Sub
            框隐藏()
        End If
        My当前P.X = 3
        My当前P.Y = 4
        图片单击处理()
    End Sub

    Private Sub PictureBox图片2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片2.MouseDoubleClick
        Dim h As Integer = Form挑选图片.Get题H()    '选择图片编号
        If h < 1 Then Exit Sub
        当前图片重画(h)
    End Sub
    Private Sub PictureBox图片2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片2.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    ''' <summary>
    ''' Slot 3 uses DoubleClick rather than MouseDoubleClick; the picture choice and redraw are the
    ''' same.
    ''' </summary>
    Private Sub PictureBox图片3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox图片3.DoubleClick
        Dim h As Integer = Form挑选图片.Get题H()    '选择图片编号
        If h < 1 Then Exit Sub
        当前图片重画(h)
    End Sub
    Private Sub PictureBox图片3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片3.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    Private Sub PictureBox图片4_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片4.MouseDoubleClick
        Dim h As Integer = Form挑选图片.Get题H()    '选择图片编号
        If h < 1 Then Exit Sub
        当前图片重画(h)
    End Sub
    Private Sub PictureBox图片4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片4.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub

    ''' <summary>
    ''' Same as PictureBox图片1_MouseUp, for picture slot 2.
    ''' </summary>
    Private Sub PictureBox图片2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox图片2.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            图片MouseUP处理(X差, Y差, 2)
        End If
    End Sub
    Private Sub PictureBox图片3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片3.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox图片3.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            图片MouseUP处理(X差, Y差, 3)
        End If
    End Sub
    Private Sub PictureBox图片4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片4.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        If PictureBox图片4.BorderStyle <> BorderStyle.None Then '退出为鼠标单击
            Dim X差 As Integer = e.X - My之前鼠标p.X
            Dim Y差 As Integer = e.Y - My之前鼠标p.Y
            If Math.Abs(X差) < 4 And Math.Abs(Y差) < 4 Then Exit Sub
            图片MouseUP处理(X差, Y差, 4)
        End If
    End Sub
    ''' <summary>
    ''' Font codes on the selected text item: the 宋体 item sets 0, 楷体 1, 仿宋 2 and 黑体 3. Choosing the
    ''' font already set returns before the redraw, so the page is not marked changed.
    ''' </summary>
    Private Sub 宋体ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 宋体ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).字体 = 0 Then Exit Sub
        MyQj.当前题_.串(My当前P.Y).字体 = 0
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.串(My当前P.Y).写字(KK, Panel1.Height)
        Is修改过 = True
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

    End Sub
    Private Sub 楷体ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 楷体ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).字体 = 1 Then Exit Sub
        MyQj.当前题_.串(My当前P.Y).字体 = 1
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.串(My当前P.Y).写字(KK, Panel1.Height)
        Is修改过 = True
    End Sub
    Private Sub 仿宋ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 仿宋ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).字体 = 2 Then Exit Sub
        MyQj.当前题_.串(My当前P.Y).字体 = 2
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.串(My当前P.Y).写字(KK, Panel1.Height)
        Is修改过 = True
    End Sub
    Private Sub 黑体ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑体ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).字体 = 3 Then Exit Sub
        MyQj.当前题_.串(My当前P.Y).字体 = 3
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.串(My当前P.Y).写字(KK, Panel1.Height)
        Is修改过 = True
    End Sub

    ''' <summary>
    ''' Colour codes follow the same pattern: the 黑色 item sets 0 and the 红色 item sets 1, and
    ''' repeating the current choice leaves the page unmarked.
    ''' </summary>
    Private Sub 黑色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黑色ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).颜色 = 0 Then Exit Sub
        MyQj.当前题_.串(My当前P.Y).颜色 = 0
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.串(My当前P.Y).写字(KK, Panel1.Height)
        Is修改过 = True
    End Sub
    Private Sub 红色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 红色ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).颜色 = 1 Then Exit Sub
        MyQj.当前题_.串(My当前P.Y).颜色 = 1
        Dim KK As PictureBox = Get当前图()
        MyQj.当前题_.串(My当前P.Y).写字(KK, Panel1.Height)
        Is修改过 = True
    End Sub
End Class
