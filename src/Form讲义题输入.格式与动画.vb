' Handlers for editing the layers of the current lecture page (MyQj.当前题_): text layers (串), board
' layers (棋) and picture layers (图). My当前P picks the selected layer: X gives the kind (1 text, 2
' board, anything else picture) and Y gives its index. Each edit changes a property of that layer,
' redraws it into its PictureBox using Panel1.Height, and sets Is修改过 so the page is saved when the
' user clicks the exit area. Changing the entry mode starts a Timer1 preview that shares D进入方式,
' DPic, D开始P and D终点P with Timer1_Tick. Mouse handlers record the press point on MouseDown and
' turn MouseUp into a delete or a drag offset for the shared handling routines.
Imports 讲义输入.SH

Partial Public Class Form讲义题输入
    Inherits System.Windows.Forms.Form

    Private Sub 黄色ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 黄色ToolStripMenuItem.Click
        ' The guard makes choosing the current colour again a no-op, so the page is neither
        ' redrawn nor marked modified; the colour, style and line-count handlers below all follow
        ' this pattern. They index 串 by My当前P.Y without checking My当前P.X.
        If MyQj.当前题_.串(My当前P.Y).颜色 <> 2 Then
            MyQj.当前题_.串(My当前P.Y).颜色 = 2
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub

    Private Sub 蓝色ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 蓝色ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).颜色 <> 4 Then
            MyQj.当前题_.串(My当前P.Y).颜色 = 4
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub

    Private Sub 绿色ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 绿色ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).颜色 <> 3 Then
            MyQj.当前题_.串(My当前P.Y).颜色 = 3
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub

    Private Sub 正常ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 正常ToolStripMenuItem.Click
        ' 粗体等等 holds one value (0 to 4 across these five handlers), so the styles are mutually
        ' exclusive: choosing italic replaces bold rather than adding to it.
        If MyQj.当前题_.串(My当前P.Y).粗体等等 <> 0 Then
            MyQj.当前题_.串(My当前P.Y).粗体等等 = 0
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub

    Private Sub 粗体ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 粗体ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).粗体等等 <> 1 Then
            MyQj.当前题_.串(My当前P.Y).粗体等等 = 1
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub

    Private Sub 斜体ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 斜体ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).粗体等等 <> 2 Then
            MyQj.当前题_.串(My当前P.Y).粗体等等 = 2
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub

    Private Sub 下划线ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 下划线ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).粗体等等 <> 3 Then
            MyQj.当前题_.串(My当前P.Y).粗体等等 = 3
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub

    Private Sub 中划线ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 中划线ToolStripMenuItem.Click
        If MyQj.当前题_.串(My当前P.Y).粗体等等 <> 4 Then
            MyQj.当前题_.串(My当前P.Y).粗体等等 = 4
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub


    Private Sub ComboBox进入模式_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox进入模式.SelectedIndexChanged
        Dim T进入方式 As Integer
        ' The library converts the combo's display text into the integer mode stored on the layer
        ' and used by the preview below.
        T进入方式 = MyQj.当前库_.由串Get进入方式H(ComboBox进入模式.Text)  '当前库串->i进入方式
        ' Any X other than 1 or 2 falls to the picture collection, so X must be set before this
        ' event fires.
        Select Case My当前P.X
            Case 1
                MyQj.当前题_.串(My当前P.Y).进入方式 = T进入方式
                ' The layer's stored location becomes the animation end point, and the layer comes
                ' to rest there when the preview finishes.
                D终点P = MyQj.当前题_.串(My当前P.Y).Location
            Case 2
                MyQj.当前题_.棋(My当前P.Y).进入方式 = T进入方式
                D终点P = MyQj.当前题_.棋(My当前P.Y).Location
            Case Else
                MyQj.当前题_.图(My当前P.Y).进入方式 = T进入方式
                D终点P = MyQj.当前题_.图(My当前P.Y).Location
        End Select
        Is修改过 = True
        ' Preview: the layer enters from the side the mode names and stops at its stored place.
        D进入方式 = T进入方式
        ' The preview works on the picture box of the selected layer, which Timer1_Tick moves or
        ' blinks.
        DPic = GetPic(My当前P)
        ' The start point is the end point pushed 50 pixels out along the mode's axis. For
        ' example, mode 2 with end (200,100) starts at (150,100), and Timer1_Tick adds 1 to X per
        ' tick until it reaches 200. Any mode outside 2 to 5 starts at the end point.
        D开始P = D终点P
        Select Case D进入方式
            Case 2 : D开始P.X -= 50
            Case 3 : D开始P.X += 50
            Case 4 : D开始P.Y -= 50
            Case 5 : D开始P.Y += 50
        End Select
        ' Ticks continue until Timer1_Tick sees the end point reached, or until the blink for mode
        ' 6 finishes.
        Timer1.Start()
    End Sub


    Private Sub TextBox左右_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label9_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub ToolStripMenuItem黑先_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem黑先.Click
        '取得指定对象，不存在或者是空对象先
        Dim T图片框 As PictureBox = GetPic(My当前P)
        ' After 换数HB the menu text is read back from .HB: a value of 1 shows 黑先, and any other
        ' value shows 白先. The board is redrawn so the change is visible at once.
        With MyQj.当前题_.棋(My当前P.Y)
            .换数HB()
            Is修改过 = True
            .清空重画(T图片框, Panel1.Height)
            If .HB = 1 Then
                ToolStripMenuItem黑先.Text = "黑先"
            Else
                ToolStripMenuItem黑先.Text = "白先"
            End If
        End With
    End Sub


    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' Static, so the blink count survives between ticks. It is reset to 0 whenever the timer
        ' stops, so the next preview starts counting from zero.
        Static tmp As Integer = 0
        ' Mode 6 blinks instead of moving. Ticks 1 to 3 give tmp = 1, 2, 3 and hidden, shown,
        ' hidden. On tick 4 tmp exceeds 3, so it resets, the box is left visible and the timer
        ' stops.
        If D进入方式 = 6 Then   '渐现
            tmp = tmp + 1
            If tmp > 3 Then
                tmp = 0
                DPic.Visible = True
                Timer1.Stop()
            Else
                If tmp Mod 2 = 0 Then
                    DPic.Visible = True
                Else
                    DPic.Visible = False
                End If
            End If
            Exit Sub
        End If
        ' Each movement mode steps 1 pixel toward the end point, the reverse of the 50-pixel
        ' offset set in the combo handler. Other modes do not move, so the equality check below
        ' stops the timer after a single tick.
        Select Case D进入方式
            Case 2
                D开始P.X = D开始P.X + 1
            Case 3
                D开始P.X = D开始P.X - 1
            Case 4
                D开始P.Y = D开始P.Y + 1
            Case 5
                D开始P.Y = D开始P.Y - 1
        End Select
        '开始移动处理
        调整位置(DPic, D开始P)
        DPic.Visible = True

        ' Exact equality is reached because the start differs from the end by exactly 50 on one
        ' axis and moves 1 per tick, which makes 50 ticks for a movement mode.
        If D开始P.X = D终点P.X And D开始P.Y = D终点P.Y Then
            tmp = 0
            Timer1.Stop()
        End If
    End Sub

    Private Sub Form讲义题输入_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' The click is scaled into a fixed 1600x900 space with integer division, so the exit
        ' rectangle works at any form size. For example, a form 800 wide clicked at X 400 gives
        ' 400*1600\800 = 800.
        Dim tmp As New Point(e.X * 1600 \ Me.Width, e.Y * 900 \ Me.Height)
        ' The comparisons are strict, so a click exactly on the rectangle's edge does not exit.
        If (tmp.X > My退出location.X And tmp.X < My退出终点.X) _
            AndAlso (tmp.Y > My退出location.Y And tmp.Y < My退出终点.Y) Then
            ' The page and the library each have their own dirty flag. Each is saved only if its
            ' own flag is set, and then the form closes.
            If Is修改过 Then
                '2015.12.03
                保存页()
            End If
            If MyQj.当前库_.is修改过 Then
                MyQj.当前库_.保存()
            End If
            Me.Close()
        End If
    End Sub
    Private Sub PictureBox图片5_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox图片5.Click
        ' In edit mode, clicking the already selected picture jumps to the end and does nothing.
        ' Clicking a different one first hides the frame of the old selection. Outside edit mode
        ' the click always selects and runs 图片单击处理.
        If MyIs编辑状态 Then
            If My当前P.X = 3 And My当前P.Y = 5 Then
                GoTo line
            Else
                框隐藏()
            End If
        End If
        My当前P.X = 3 : My当前P.Y = 5
        图片单击处理()
line:
    End Sub

    Private Sub PictureBox图片6_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox图片6.Click
        If MyIs编辑状态 Then
            If My当前P.X = 3 And My当前P.Y = 6 Then
                GoTo line
            Else
                框隐藏()
            End If
        End If
        My当前P.X = 3 : My当前P.Y = 6
        图片单击处理()
line:
    End Sub

    Private Sub PictureBox图片5_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片5.MouseDoubleClick
        ' Get题H returns the chosen index; 0 or below skips the redraw.
        Dim TmpH As Integer = Form挑选图片.Get题H
        If TmpH >= 1 Then
            当前图片重画(TmpH)
        End If

    End Sub
    Private Sub PictureBox图片5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片5.MouseDown
        ' The press point is in the picture box's own client coordinates, the same space MouseUp
        ' uses, so the difference is the drag distance.
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub

    Private Sub PictureBox图片6_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片6.MouseDoubleClick
        Dim TmpH As Integer = Form挑选图片.Get题H
        If TmpH >= 1 Then
            当前图片重画(TmpH)
        End If

    End Sub

    Private Sub PictureBox图片6_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片6.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub


    Private Sub PictureBox图片5_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片5.MouseUp
        Dim dx As Integer '移动距离
        Dim dy As Integer
        ' A right-button release deletes the selected layer and marks the page modified.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        '不是编辑状态就退出,注意修改移动框时属性不改变
        If PictureBox图片5.BorderStyle = BorderStyle.None Then Exit Sub
        dx = e.X - My之前鼠标p.X
        dy = e.Y - My之前鼠标p.Y
        ' Movement under 4 pixels on both axes counts as a plain click and is ignored. For
        ' example, dx 3, dy -2 exits here, while dx 5, dy 0 goes on to 图片MouseUP处理 with index 5.
        If Math.Abs(dx) < 4 And Math.Abs(dy) < 4 Then Exit Sub
        图片MouseUP处理(dx, dy, 5)
    End Sub

    Private Sub PictureBox图片6_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox图片6.MouseUp
        Dim dx As Integer '移动距离
        Dim dy As Integer
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        '不是编辑状态就退出,注意修改移动框时属性不改变
        If PictureBox图片6.BorderStyle = BorderStyle.None Then Exit Sub
        dx = e.X - My之前鼠标p.X
        dy = e.Y - My之前鼠标p.Y
        If Math.Abs(dx) < 4 And Math.Abs(dy) < 4 Then Exit Sub
        图片MouseUP处理(dx, dy, 6)
    End Sub

    Private Sub ToolStripLabel起步层_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripLabel起步层.Click
        Dim tmp As Integer

        ' Val reads only leading numeric text, so input that does not start with a number gives 0,
        ' which the range check rejects. CInt rounds a fraction such as 2.6 to 3.
        tmp = CInt(Val(InputBox("本页讲义起步层转到？层（0-" & MyQj.当前题_.层次zs.ToString & ")", , MyQj.当前题_.起步层次.ToString)))
        ' Zero or less and anything above the page's layer count leave the start layer unchanged.
        If tmp < 1 Or tmp > MyQj.当前题_.层次zs Then
            Exit Sub
        Else
            ' The toolbar label is refreshed together with the stored start layer so the two stay
            ' in step.
            MyQj.当前题_.起步层次 = tmp
            Me.ToolStripLabel起步层.Text = "起步层" & MyQj.当前题_.起步层次.ToString
            Is修改过 = True
        End If
    End Sub

    Private Sub ToolStripButton删子_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton删子.Click
        ' Setting the stone state to 0 picks the delete mode named by the button, and 按钮颜色处理
        ' repaints the buttons to show which state is active.
        My棋子状态 = 0
        按钮颜色处理()
    End Sub


    Private Sub ToolStrip3_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip3.ItemClicked

    End Sub

    Private Sub ToolStrip4_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip4.ItemClicked

    End Sub

    Private Sub 全新页ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 全新页ToolStripMenuItem.Click
        全新页(New 讲义题())
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem27.Click


    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem28.Click
        添加文字层()
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem29.Click
        添加棋盘层()
    End Sub

    Private Sub 添加图片层ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 添加图片层ToolStripMenuItem.Click
        添加图片层()
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ' Adding stops once the hidden library holds 100 or more pages.
        If MyQj.隐形库.Z总数 > 99 Then      '2016/9/8
            Yu.YuClass.GetMsg("隐形库总数已经100，请先清空", 0)
            Exit Sub
        End If
        ' The page is copied by serialising and re-parsing, so clearing the board of the copy
        ' leaves the page being edited untouched. The stored string is taken after the clear.
        Dim tmp题 As New 讲义题(MyQj.当前题_.MeToStr)
        tmp题.棋层棋盘清空()
        MyQj.隐形库.添加_NO重复(tmp题.MeToStr)
        Yu.YuClass.GetMsg("完成！当前页添加到隐形库", 0)
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click


    End Sub

    Private Sub 粘贴页ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 粘贴页ToolStripMenuItem.Click
        ' A positive index loads that hidden-library page string into a new 讲义题, which replaces
        ' the current page through 全新页.
        Dim tmpH As Integer = Form隐形库挑选.Get题H()
        If tmpH < 1 Then   '0,-1为取消
            Exit Sub
        End If

        全新页(New 讲义题(MyQj.隐形库.题J(tmpH)))
    End Sub

    Private Sub 清空棋盘ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 清空棋盘ToolStripMenuItem.Click
        '取得指定对象，不存在或者是空对象先
        Dim T图片框 As PictureBox = GetPic(My当前P)
        ' Clearing the board and redrawing it with 清空重画 both act on the board layer at My当前P.Y.
        With MyQj.当前题_.棋(My当前P.Y)
            .清空棋盘()
            Is修改过 = True
            .清空重画(T图片框, Panel1.Height)
        End With
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub 复制ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 复制ToolStripMenuItem.Click
        '取得指定对象，不存在或者是空对象先
        Dim T图片框 As PictureBox = GetPic(My当前P)
        With MyQj.当前题_.棋(My当前P.Y)
            ' The copy is held in MyQjF.JJ棋_ rather than the system clipboard, and the paste
            ' handler below reads it back from there.
            MyQjF.JJ棋_ = .Copy
            Yu.YuClass.GetMsg("棋盘内容成功复制到粘贴板", 0)
        End With

    End Sub

    Private Sub 粘贴ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 粘贴ToolStripMenuItem.Click
        Dim T图片框 As PictureBox = GetPic(My当前P)
        With MyQj.当前题_.棋(My当前P.Y)
            ' The pasted content comes from whatever was last stored in MyQjF.JJ棋_. The layer is
            ' then redrawn and the page marked modified.
            .复制棋盘(MyQjF.JJ棋_)
            Is修改过 = True
            .清空重画(T图片框, Panel1.Height)
        End With
    End Sub

    Private Sub PictureBox串7_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox串7.Click
        ' Text layers use X = 1 and the same selection rules as the picture handlers above, ending
        ' in 串单击处理.
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 7 Then
                GoTo line
            Else
                框隐藏()
            End If
        End If
        My当前P.X = 1 : My当前P.Y = 7
        串单击处理()
line:
    End Sub

    Private Sub PictureBox串8_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox串8.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 8 Then
                GoTo line
            Else
                框隐藏()
            End If
        End If
        My当前P.X = 1 : My当前P.Y = 8
        串单击处理()
line:
    End Sub
    Private Sub PictureBox串9_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox串9.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 9 Then
                GoTo line
            Else
                框隐藏()
            End If
        End If
        My当前P.X = 1 : My当前P.Y = 9
        串单击处理()
line:
    End Sub

    Private Sub PictureBox串10_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox串10.Click
        If MyIs编辑状态 Then
            If My当前P.X = 1 And My当前P.Y = 10 Then
                GoTo line
            Else
                框隐藏()
            End If
        End If
        My当前P.X = 1 : My当前P.Y = 10
        串单击处理()
line:
    End Sub

    Private Sub PictureBox串7_DoubleClick(sender As Object, e As System.EventArgs) Handles PictureBox串7.DoubleClick
        ' Editing the text needs both edit mode and this layer already being the selection in
        ' My当前P. A double-click on any other layer does not open the text editor.
        If MyIs编辑状态 AndAlso (My当前P.X = 1 And My当前P.Y = 7) Then
            修改串文字()
        End If
    End Sub

    Private Sub PictureBox串8_DoubleClick(sender As Object, e As System.EventArgs) Handles PictureBox串8.DoubleClick
        If MyIs编辑状态 AndAlso (My当前P.X = 1 And My当前P.Y = 8) Then
            修改串文字()
        End If
    End Sub

    Private Sub PictureBox串9_DoubleClick(sender As Object, e As System.EventArgs) Handles PictureBox串9.DoubleClick
        If MyIs编辑状态 AndAlso (My当前P.X = 1 And My当前P.Y = 9) Then
            修改串文字()
        End If
    End Sub

    Private Sub PictureBox串10_DoubleClick(sender As Object, e As System.EventArgs) Handles PictureBox串10.DoubleClick
        If MyIs编辑状态 AndAlso (My当前P.X = 1 And My当前P.Y = 10) Then
            修改串文字()
        End If
    End Sub

    ''' <summary>
    ''' The stored point is shared by all the text and picture boxes, so it always belongs to the
    ''' most recent press.
    ''' </summary>
    Private Sub PictureBox串7_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串7.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    Private Sub PictureBox串8_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串8.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    Private Sub PictureBox串9_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串9.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub
    Private Sub PictureBox串10_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串10.MouseDown
        My之前鼠标p.X = e.X
        My之前鼠标p.Y = e.Y
    End Sub

    Private Sub PictureBox串7_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串7.MouseUp
        Dim dx As Integer '移动距离
        Dim dy As Integer
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        '不是编辑状态就退出,注意修改移动框时属性不改变
        If PictureBox串7.BorderStyle = BorderStyle.None Then Exit Sub
        dx = e.X - My之前鼠标p.X
        dy = e.Y - My之前鼠标p.Y
        If Math.Abs(dx) < 4 And Math.Abs(dy) < 4 Then Exit Sub
        串MouseUP处理(dx, dy, 7)
    End Sub

    Private Sub PictureBox串8_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串8.MouseUp
        Dim dx As Integer '移动距离
        Dim dy As Integer
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        '不是编辑状态就退出,注意修改移动框时属性不改变
        If PictureBox串8.BorderStyle = BorderStyle.None Then Exit Sub
        dx = e.X - My之前鼠标p.X
        dy = e.Y - My之前鼠标p.Y
        If Math.Abs(dx) < 4 And Math.Abs(dy) < 4 Then Exit Sub
        串MouseUP处理(dx, dy, 8)
    End Sub

    Private Sub PictureBox串9_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串9.MouseUp
        Dim dx As Integer '移动距离
        Dim dy As Integer
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        '不是编辑状态就退出,注意修改移动框时属性不改变
        If PictureBox串9.BorderStyle = BorderStyle.None Then Exit Sub
        dx = e.X - My之前鼠标p.X
        dy = e.Y - My之前鼠标p.Y
        If Math.Abs(dx) < 4 And Math.Abs(dy) < 4 Then Exit Sub
        串MouseUP处理(dx, dy, 9)
    End Sub

    Private Sub PictureBox串10_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox串10.MouseUp
        Dim dx As Integer '移动距离
        Dim dy As Integer
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            删除当前层()
            Is修改过 = True
        End If
        '不是编辑状态就退出,注意修改移动框时属性不改变
        If PictureBox串10.BorderStyle = BorderStyle.None Then Exit Sub
        dx = e.X - My之前鼠标p.X
        dy = e.Y - My之前鼠标p.Y
        If Math.Abs(dx) < 4 And Math.Abs(dy) < 4 Then Exit Sub
        串MouseUP处理(dx, dy, 10)
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem24.Click
        ' 行数 takes 0, 1 or 2 from these three menu items, with the same guard against re-selecting
        ' the current value.
        If MyQj.当前题_.串(My当前P.Y).行数 <> 0 Then
            MyQj.当前题_.串(My当前P.Y).行数 = 0
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub
    Private Sub ToolStripMenuItem30_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem30.Click
        If MyQj.当前题_.串(My当前P.Y).行数 <> 1 Then
            MyQj.当前题_.串(My当前P.Y).行数 = 1
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub
    Private Sub ToolStripMenuItem31_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem31.Click
        If MyQj.当前题_.串(My当前P.Y).行数 <> 2 Then
            MyQj.当前题_.串(My当前P.Y).行数 = 2
            Dim TmpPic As PictureBox = Get当前图()
            MyQj.当前题_.串(My当前P.Y).写字(TmpPic, Panel1.Height)
            Is修改过 = True
        End If
    End Sub


    Private Sub Form讲义题输入_QueryAccessibilityHelp(sender As Object, e As System.Windows.Forms.QueryAccessibilityHelpEventArgs) Handles Me.QueryAccessibilityHelp

    End Sub

    Private Sub 标题ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 标题ToolStripMenuItem.Click
        ' Title information belongs to the library rather than the page, so the library's own flag
        ' is set, and 保存 on exit writes it.
        If Form信息编辑.修改信息() Then
            MyQj.当前库_.is修改过 = True
        End If
    End Sub
End Class
