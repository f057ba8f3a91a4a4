' Shows a modal picker over the hidden library: three square panels each preview one entry,
' starting at the index MyQjF.隐形图ZZ, and Get题H hands the chosen entry number back to the caller.
' 列表 is the one redraw path. It hides every preview box, clamps the index, then for each of up to
' three entries builds a 讲义题 into MyT. It draws each layer of that entry into a text, board or
' picture box chosen by layer kind, layer index and column. Toolbar buttons move the index and
' call 列表 again, while a panel click either selects its entry or deletes it.
Imports 讲义输入.Yu.YuClass

Public Class Form隐形库挑选

    Private Sub 界面准备()
        ' Worked example: a screen width of 1380 gives Width 1300 and WW = 1200 \ 3 = 400. The
        ' panels are then 400×400 at x = 0, 450 and 900, with 50-pixel gaps between them.
        Me.Width = 全局变量Screen.X - 80
        Dim WW As Integer = (Me.Width - 100) \ 3
        Me.Height = WW + ToolStrip1.Height + 100
        Panel1.Size = New System.Drawing.Point(WW, WW \ 1)
        Panel2.Size = New System.Drawing.Point(WW, WW \ 1)
        Panel3.Size = New System.Drawing.Point(WW, WW \ 1)
        Panel1.Location = New Point(0, 15)
        Panel2.Location = New Point(WW + 50, 15)
        Panel3.Location = New Point(WW * 2 + 100, 15)
        Me.Location = 定位在屏幕中央(Me.Width, Me.Height)
        ' The toolbar is centred horizontally and sits 25 pixels below the bottom edge of the
        ' panels.
        ToolStrip1.Location = New System.Drawing.Point((Me.Width - ToolStrip1.Width) \ 2 - 5, Panel1.Top + Panel1.Height + 25)
        ' Only the eighteen text boxes get a blank 1500×100 bitmap here; board and picture boxes
        ' receive no image in this form.
        Me.PictureBox串1.Image = New Bitmap(1500, 100)
        Me.PictureBox串2.Image = New Bitmap(1500, 100)
        Me.PictureBox串3.Image = New Bitmap(1500, 100)
        Me.PictureBox串4.Image = New Bitmap(1500, 100)
        Me.PictureBox串5.Image = New Bitmap(1500, 100)
        Me.PictureBox串6.Image = New Bitmap(1500, 100)
        Me.PictureBox串11.Image = New Bitmap(1500, 100)
        Me.PictureBox串12.Image = New Bitmap(1500, 100)
        Me.PictureBox串13.Image = New Bitmap(1500, 100)
        Me.PictureBox串14.Image = New Bitmap(1500, 100)
        Me.PictureBox串15.Image = New Bitmap(1500, 100)
        Me.PictureBox串16.Image = New Bitmap(1500, 100)
        Me.PictureBox串21.Image = New Bitmap(1500, 100)
        Me.PictureBox串22.Image = New Bitmap(1500, 100)
        Me.PictureBox串23.Image = New Bitmap(1500, 100)
        Me.PictureBox串24.Image = New Bitmap(1500, 100)
        Me.PictureBox串25.Image = New Bitmap(1500, 100)
        Me.PictureBox串26.Image = New Bitmap(1500, 100)
    End Sub

    Private Sub Form隐形库挑选_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    ''' <summary>
    ''' -2 means no entry was chosen; a left click on a panel stores the 1-based entry number
    ''' instead.
    ''' </summary>
    Private BackH As Integer = -2
    ''' <summary>
    ''' Lays out the form and fills the panels, then blocks in ShowDialog until a panel click or the
    ''' close button ends the dialog, and returns whatever BackH holds at that point.
    ''' </summary>
    Public Function Get题H() As Integer
        界面准备()
        列表()
        ' Reset before showing, so a choice made in an earlier showing of the same instance is not
        ' returned again.
        Me.BackH = -2
        Me.ShowDialog()
        Return Me.BackH
    End Function
    Private Sub 列表()
        ' Every box is hidden first so that layers from the previous three entries do not stay
        ' visible when the new entries use fewer boxes.
        Init()
        ' When Z总数 is 0 the index becomes 1, the loop exits on its first pass and nothing is
        ' drawn.
        If MyQjF.隐形图ZZ < 1 Or MyQjF.隐形图ZZ > MyQj.隐形库.Z总数 Then MyQjF.隐形图ZZ = 1
        Dim ZZ As Integer
        For C As Integer = 1 To 3
            ' Column C shows entry ZZ+C-1, e.g. ZZ=4 puts entries 4, 5 and 6 in columns 1, 2 and
            ' 3.
            ZZ = MyQjF.隐形图ZZ + C - 1
            ' Exit Sub also skips the caption update: with 5 entries and ZZ=4, entries 4 and 5 are
            ' drawn, column 3 stays empty and the caption keeps its earlier text.
            If ZZ > MyQj.隐形库.Z总数 Then Exit Sub
            显示一页(ZZ, C)
        Next
        Me.Text = "共" + MyQj.隐形库.Z总数.ToString + "页  当前" + MyQjF.隐形图ZZ.ToString + "-" + (MyQjF.隐形图ZZ + 2).ToString + "页"
    End Sub


    Private Sub 显示一页(ByVal H As Integer, ByVal M As Integer)
        ' MyT is replaced for each entry and is the object 画一层 reads its strings, boards and
        ' pictures from.
        MyT = New SH.讲义题(MyQj.隐形库.题J(H))
        For CC As Integer = 1 To MyT.层次zs
            画一层(MyT.层次(CC), M)
        Next
    End Sub
    Private Sub 画一层(ByVal P As System.Drawing.Point, ByVal M As Integer)
        Dim Pic As System.Windows.Forms.PictureBox = GetPic(P, M)
        ' A layer's X picks the kind (1 text, 2 board, anything else picture), and its Y indexes
        ' the matching collection on MyT and also picks the box slot.
        Select Case P.X
            Case 1
                画一层串(MyT.串(P.Y), Pic)
                调整位置(Pic, MyT.串(P.Y).Location.X, MyT.串(P.Y).Location.Y)
            Case 2
                画一层棋(MyT.棋(P.Y), Pic)
                调整位置(Pic, MyT.棋(P.Y).Location.X, MyT.棋(P.Y).Location.Y)
            Case Else
                画一层图画(MyT.图(P.Y), Pic)
                调整位置(Pic, MyT.图(P.Y).Location.X, MyT.图(P.Y).Location.Y)
        End Select
        ' The box becomes visible only after it has been drawn and positioned.
        Pic.Visible = True
    End Sub

    ''' <summary>
    ''' Uses the same kind dispatch as 画一层, so the box returned always belongs to the collection
    ''' being drawn.
    ''' </summary>
    Private Function GetPic(ByVal P As System.Drawing.Point, ByVal M As Integer) As PictureBox
        Dim Pic As PictureBox
        Select Case P.X
            Case 1
                Pic = Get串图(P.Y, M)
            Case 2
                Pic = Get棋图(P.Y, M)
            Case Else
                Pic = Get图片图(P.Y, M)
        End Select
        Return Pic
    End Function
    ''' <summary>
    ''' The slot number is (M-1)*10 + H, e.g. H=3, M=2 gives 串13. An H outside 1–5 falls to slot 6
    ''' and an M other than 1 or 2 falls to the third column, so layers with index 6 or above share
    ''' one box and the last one drawn wins.
    ''' </summary>
    Private Function Get串图(ByVal H As Integer, ByVal M As Integer) As PictureBox
        Dim P As PictureBox
        Select Case H
            Case 1
                Select Case M
                    Case 1
                        P = PictureBox串1
                    Case 2
                        P = PictureBox串11
                    Case Else
                        P = PictureBox串21
                End Select
            Case 2
                Select Case M
                    Case 1
                        P = PictureBox串2
                    Case 2
                        P = PictureBox串12
                    Case Else
                        P = PictureBox串22
                End Select
            Case 3
                Select Case M
                    Case 1
                        P = PictureBox串3
                    Case 2
                        P = PictureBox串13
                    Case Else
                        P = PictureBox串23
                End Select
            Case 4
                Select Case M
                    Case 1
                        P = PictureBox串4
                    Case 2
                        P = PictureBox串14
                    Case Else
                        P = PictureBox串24
                End Select
            Case 5
                Select Case M
                    Case 1
                        P = PictureBox串5
                    Case 2
                        P = PictureBox串15
                    Case Else
                        P = PictureBox串25
                End Select
            Case Else
                Select Case M
                    Case 1
                        P = PictureBox串6
                    Case 2
                        P = PictureBox串16
                    Case Else
                        P = PictureBox串26
                End Select
        End Select
        Return P
    End Function
    ''' <summary>
    ''' Same slot mapping as Get串图, applied to the board boxes.
    ''' </summary>
    Private Function Get棋图(ByVal H As Integer, ByVal M As Integer) As PictureBox
        Dim P As PictureBox
        Select Case H
            Case 1
                Select Case M
                    Case 1
                        P = PictureBox棋1
                    Case 2
                        P = PictureBox棋11
                    Case Else
                        P = PictureBox棋21
                End Select
            Case 2
                Select Case M
                    Case 1
                        P = PictureBox棋2
                    Case 2
                        P = PictureBox棋12
                    Case Else
                        P = PictureBox棋22
                End Select
            Case 3
                Select Case M
                    Case 1
                        P = PictureBox棋3
                    Case 2
                        P = PictureBox棋13
                    Case Else
                        P = PictureBox棋23
                End Select
            Case 4
                Select Case M
                    Case 1
                        P = PictureBox棋4
                    Case 2
                        P = PictureBox棋14
                    Case Else
                        P = PictureBox棋24
                End Select
            Case 5
                Select Case M
                    Case 1
                        P = PictureBox棋5
                    Case 2
                        P = PictureBox棋15
                    Case Else
                        P = PictureBox棋25
                End Select
            Case Else
                Select Case M
                    Case 1
                        P = PictureBox棋6
                    Case 2
                        P = PictureBox棋16
                    Case Else
                        P = PictureBox棋26
                End Select
        End Select
        Return P
    End Function
    ''' <summary>
    ''' Same slot mapping as Get串图, applied to the picture boxes.
    ''' </summary>
    Private Function Get图片图(ByVal H As Integer, ByVal M As Integer) As PictureBox
        Dim P As PictureBox
        Select Case H
            Case 1
                Select Case M
                    Case 1
                        P = PictureBox图片1
                    Case 2
                        P = PictureBox图片11
                    Case Else
                        P = PictureBox图片21
                End Select
            Case 2
                Select Case M
                    Case 1
                        P = PictureBox图片2
                    Case 2
                        P = PictureBox图片12
                    Case Else
                        P = PictureBox图片22
                End Select
            Case 3
                Select Case M
                    Case 1
                        P = PictureBox图片3
                    Case 2
                        P = PictureBox图片13
                    Case Else
                        P = PictureBox图片23
                End Select
            Case 4
                Select Case M
                    Case 1
                        P = PictureBox图片4
                    Case 2
                        P = PictureBox图片14
                    Case Else
                        P = PictureBox图片24
                End Select
            Case 5
                Select Case M
                    Case 1
                        P = PictureBox图片5
                    Case 2
                        P = PictureBox图片15
                    Case Else
                        P = PictureBox图片25
                End Select
            Case Else
                Select Case M
                    Case 1
                        P = PictureBox图片6
                    Case 2
                        P = PictureBox图片16
                    Case Else
                        P = PictureBox图片26
                End Select
        End Select
        Return P
    End Function

    ''' <summary>
    ''' All three draw helpers pass Panel1's height as the size reference, which works for every
    ''' column because the three panels are the same size. Refresh repaints the box at once.
    ''' </summary>
    Private Sub 画一层串(ByVal C As SH.讲义文字串类, ByVal P As PictureBox)
        C.写字(P, Me.Panel1.Height)
        P.Refresh()
    End Sub
    Private Sub 画一层棋(ByVal Q As OBRONO.一个棋盘类, ByVal P As PictureBox)
        Q.清空重画(P, Me.Panel1.Height)
        P.Refresh()
    End Sub
    Private Sub 画一层图画(ByVal T As SH.讲义图片类, ByVal P As PictureBox)
        T.画图片(P, Me.Panel1.Height)
        P.Refresh()
    End Sub
    ''' <summary>
    ''' X and Y are offsets from the centred position in units of 2% of the panel's width and
    ''' height. With a 400-pixel panel, a 100-pixel box and X=10, Left = 150 + 10·0.02·400 = 230;
    ''' negative values move the box left or up.
    ''' </summary>
    Private Sub 调整位置(ByVal P As PictureBox, ByVal X As Single, ByVal Y As Single)
        Dim B As Point = Me.Get中央P(P)
        P.Location = New System.Drawing.Point(CInt(B.X + X * 0.02 * Panel1.Width), CInt(B.Y + Y * 0.02 * Panel1.Height))
    End Sub
    ''' <summary>
    ''' The position is computed from Panel1's size whichever column the box is in. CInt rounds
    ''' halves to even, e.g. (400-101)/2 = 149.5 becomes 150.
    ''' </summary>
    Private Function Get中央P(ByVal P As PictureBox) As Point
        Return New System.Drawing.Point(CInt((Me.Panel1.Width - P.Width) / 2), CInt((Me.Panel1.Height - P.Height) / 2))
    End Function
    ''' <summary>
    ''' Hides all eighteen boxes of each of the three kinds; 画一层 makes visible again only the boxes
    ''' it draws.
    ''' </summary>
    Private Sub Init()
        PictureBox串1.Visible = False
        PictureBox串2.Visible = False
        PictureBox串3.Visible = False
        PictureBox串4.Visible = False
        PictureBox串5.Visible = False
        PictureBox串6.Visible = False
        PictureBox串11.Visible = False
        PictureBox串12.Visible = False
        PictureBox串13.Visible = False
        PictureBox串14.Visible = False
        PictureBox串15.Visible = False
        PictureBox串16.Visible = False
        PictureBox串21.Visible = False
        PictureBox串22.Visible = False
        PictureBox串23.Visible = False
        PictureBox串24.Visible = False
        PictureBox串25.Visible = False
        PictureBox串26.Visible = False

        PictureBox棋1.Visible = False
        PictureBox棋2.Visible = False
        PictureBox棋3.Visible = False
        PictureBox棋4.Visible = False
        PictureBox棋5.Visible = False
        PictureBox棋6.Visible = False
        PictureBox棋11.Visible = False
        PictureBox棋12.Visible = False
        PictureBox棋13.Visible = False
        PictureBox棋14.Visible = False
        PictureBox棋15.Visible = False
        PictureBox棋16.Visible = False
        PictureBox棋21.Visible = False
        PictureBox棋22.Visible = False
        PictureBox棋23.Visible = False
        PictureBox棋24.Visible = False
        PictureBox棋25.Visible = False
        PictureBox棋26.Visible = False

        PictureBox图片1.Visible = False
        PictureBox图片2.Visible = False
        PictureBox图片3.Visible = False
        PictureBox图片4.Visible = False
        PictureBox图片5.Visible = False
        PictureBox图片6.Visible = False
        PictureBox图片11.Visible = False
        PictureBox图片12.Visible = False
        PictureBox图片13.Visible = False
        PictureBox图片14.Visible = False
        PictureBox图片15.Visible = False
        PictureBox图片16.Visible = False
        PictureBox图片21.Visible = False
        PictureBox图片22.Visible = False
        PictureBox图片23.Visible = False
        PictureBox图片24.Visible = False
        PictureBox图片25.Visible = False
        PictureBox图片26.Visible = False
    End Sub

    ''' <summary>
    ''' Advances only when the new start still names an entry. With 7 entries, ZZ=4 moves to 7 and
    ''' shows entry 7 alone, while ZZ=5 does not move.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        If MyQjF.隐形图ZZ + 3 > MyQj.隐形库.Z总数 Then Exit Sub
        MyQjF.隐形图ZZ += 3
        列表()
    End Sub
    Private Sub ToolStripButton26_Click(sender As Object, e As EventArgs) Handles ToolStripButton26.Click
        ' Steps back three and clamps at the first entry.
        MyQjF.隐形图ZZ -= 3
        If MyQjF.隐形图ZZ < 1 Then MyQjF.隐形图ZZ = 1
        列表()
    End Sub
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        MyQjF.隐形图ZZ = 1
        列表()
    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Starts the window two before the end so the last three entries fill the panels; with 2
        ' entries the start becomes 0 and is clamped to 1.
        MyQjF.隐形图ZZ = MyQj.隐形库.Z总数 - 2
        If MyQjF.隐形图ZZ < 1 Then MyQjF.隐形图ZZ = 1
        列表()
    End Sub
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        ' Closing through this button always reports "no choice" to Get题H.
        Me.BackH = -2
        Me.Close()
    End Sub

    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        ' A panel with no entry shown does nothing.
        If MyQjF.隐形图ZZ > MyQj.隐形库.Z总数 Then Exit Sub
        ' Only the left button selects; a right, middle or any other button deletes the entry
        ' shown in this panel.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.BackH = MyQjF.隐形图ZZ
            Me.Close()
        Else
            MyQj.隐形库.删除一题(MyQjF.隐形图ZZ)
            ' The window start steps back by one after any delete; from ZZ=1 it drops to 0, which
            ' 列表 then resets to 1.
            MyQjF.隐形图ZZ -= 1
            列表()
            ' The notification is sent after the panels have been redrawn.
            GetMsg("隐形库删除一页", 0)
        End If
    End Sub

    ''' <summary>
    ''' Works like Panel1 but for entry ZZ+1. A delete still steps the start back one, so deleting
    ''' entry 5 with ZZ=4 redraws from entry 3.
    ''' </summary>
    Private Sub Panel2_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel2.MouseDown
        If MyQjF.隐形图ZZ + 1 > MyQj.隐形库.Z总数 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.BackH = MyQjF.隐形图ZZ + 1
            Me.Close()
        Else
            MyQj.隐形库.删除一题(MyQjF.隐形图ZZ + 1)
            MyQjF.隐形图ZZ -= 1
            列表()
            GetMsg("隐形库删除一页", 0)
        End If
    End Sub

    ''' <summary>
    ''' Works like Panel1 but for entry ZZ+2, with the same one-step move back after a delete.
    ''' </summary>
    Private Sub Panel3_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel3.MouseDown
        If MyQjF.隐形图ZZ + 2 > MyQj.隐形库.Z总数 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.BackH = MyQjF.隐形图ZZ + 2
            Me.Close()
        Else
            MyQj.隐形库.删除一题(MyQjF.隐形图ZZ + 2)
            MyQjF.隐形图ZZ -= 1
            列表()
            GetMsg("隐形库删除一页", 0)
        End If
    End Sub


    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Empties the library by setting its count to 0 and flagging it modified. The redraw then
        ' shows nothing, and the caption is left unchanged because 列表 exits before setting it.
        MyQj.隐形库.Z总数 = 0 : MyQj.隐形库.is修改过 = True
        列表()
    End Sub
    ''' <summary>
    ''' Holds the entry currently being drawn, shared by 显示一页 and 画一层; after 列表 it holds the last
    ''' entry drawn.
    ''' </summary>
    Private MyT As SH.讲义题


End Class
