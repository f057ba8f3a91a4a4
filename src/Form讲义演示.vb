''' <summary>
''' Shows a sequence of handout pages in a centred 16:9 window, building each page object from a
''' library item chosen by its 1-based number, and steps through the pages either a whole page at a
''' time or layer by layer. MyH holds the page number, MyT the page object, Myzz the current layer
''' and MyZZZ the number of moves drawn on a board layer, while Is整页 picks the mode. Keys, and
''' clicks on fixed rectangles, go to 继续, 后退 and 切换, which call the layer or page steppers. 开始 is
''' the entry point: it sizes the form and picture box, draws the first view, and only then calls
''' ShowDialog. Clicking a board inside the picture shows ToolStrip3, whose buttons open other forms
''' for that board.
''' </summary>
Public Class Form讲义演示
    ''' <summary>
    ''' Current layer of MyT; the steppers keep it between 起步层次 and 层次zs.
    ''' </summary>
    Dim Myzz As Integer = 0
    ''' <summary>
    ''' Moves shown on the current board layer; it is reset to 0 whenever a board layer is left
    ''' through 层加前 or 层减前.
    ''' </summary>
    Dim MyZZZ As Integer = 0
    ''' <summary>
    ''' Board index that the ToolStrip3 buttons act on, set by 弹出命令框.
    ''' </summary>
    Dim MyX As Integer
    Dim MyT As SH.讲义题
    Dim MyH As Integer
    Dim D开始P As PointF
    Dim D终点P As PointF
    Dim D进入方式 As Integer
    Dim DPic As PictureBox
    ''' <summary>
    ''' These rectangles are in a 1680×945 reference frame, not in form pixels; MouseDown scales the
    ''' click into that frame before testing them.
    ''' </summary>
    Dim My退出 As Rectangle = New Rectangle(54, 26, 80, 60)
    Dim My换 As Rectangle = New Rectangle(54, 540, 90, 90)
    Dim My下一步 As Rectangle = New Rectangle(54, 670, 90, 90)
    Dim My上一步 As Rectangle = New Rectangle(54, 800, 90, 90)
    ''' <summary>
    ''' When True, MouseDown handles only the exit rectangle.
    ''' </summary>
    Dim MyIsTime As Boolean = False
    ''' <summary>
    ''' True means page mode, False means layer mode.
    ''' </summary>
    Dim Is整页 As Boolean = True
    Private Sub Form讲义演示_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Form讲义演示_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(32) Or e.KeyChar = Chr(46) Then 'Chr(46)= "." Chr(32)=空格
            继续()
        End If
        If e.KeyChar = Chr(44) Then
            '      ", "
            后退()
        End If
        If e.KeyChar = "M" Or e.KeyChar = "m" Then
            切换()
        End If
    End Sub

    Private Sub Form讲义演示_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fits the largest 16:9 box on the screen: a 1920×1200 screen (ratio 1.6) gives 1920×1080,
        ' and 2560×1080 gives 1920×1080.
        If Yu.YuClass.全局变量Screen.X / Yu.YuClass.全局变量Screen.Y < 16 / 9 Then
            Me.Size = New Point(Yu.YuClass.全局变量Screen.X, Yu.YuClass.全局变量Screen.X * 9 / 16)
        Else
            Me.Size = New Point(Yu.YuClass.全局变量Screen.Y * 16 / 9, Yu.YuClass.全局变量Screen.Y)
        End If
        Me.Location = New Point((Yu.YuClass.全局变量Screen.X - Me.Width) / 2, (Yu.YuClass.全局变量Screen.Y - Me.Height) / 2)
    End Sub

    ''' <summary>
    ''' The sizing repeats Load because Load only runs inside ShowDialog, while Init below already
    ''' needs Me.Height.
    ''' </summary>
    Public Sub 开始(ByVal H As Integer)
        If Yu.YuClass.全局变量Screen.X / Yu.YuClass.全局变量Screen.Y < 16 / 9 Then
            Me.Size = New Point(Yu.YuClass.全局变量Screen.X, Yu.YuClass.全局变量Screen.X * 9 / 16)
        Else
            Me.Size = New Point(Yu.YuClass.全局变量Screen.Y * 16 / 9, Yu.YuClass.全局变量Screen.Y)
        End If
        MyH = H
        MyT = New SH.讲义题(Amain.MyQj.当前库_.题J(MyH))
        Init()
        ' The blank bitmap must be created after Init so that it matches the final picture size;
        ' the board steppers draw straight into it.
        PictureBox1.Image = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        If Is整页 = False Then
            Myzz = MyT.起步层次
            层最后()
        Else
            Myzz = MyT.层次zs
            MyT.显示(PictureBox1, Myzz, False, False)
        End If
        ' Blocks until the form closes.
        ShowDialog()
    End Sub

    Private Sub Init()
        ' For a 1920×1080 form this gives height 1058, width 1270 (ratio 1.2), left 325 and top
        ' 11.
        PictureBox1.Height = Me.Height * 0.98
        PictureBox1.Width = PictureBox1.Height * 1.2
        PictureBox1.Left = (Me.Width - PictureBox1.Width) * 0.5
        PictureBox1.Top = (Me.Height - PictureBox1.Height) / 2
    End Sub


    Private Sub Form讲义演示_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Integer scaling into the reference frame, e.g. X=1000 on a 1920-wide form becomes
        ' 1000*1680\1920 = 875.
        Dim Lp As Point = New Point(e.X * 1680 \ Me.Width, e.Y * 945 \ Me.Height)
        If My退出.Contains(Lp) Then
            Me.Close()
        End If
        ' Exit is tested first, so it still works while MyIsTime is set.
        If MyIsTime = True Then Exit Sub
        ' Any handled click on the form hides the board toolbar.
        ToolStrip3.Visible = False
        If My上一步.Contains(Lp) Then
            后退()
        End If
        If My下一步.Contains(Lp) Then
            继续()
        End If
        If My换.Contains(Lp) Then
            切换()
        End If

    End Sub

    ''' <summary>
    ''' In page mode this goes to the previous page and then jumps to its last layer, so the whole
    ''' page is shown.
    ''' </summary>
    Private Sub 后退()
        If Not Is整页 Then
            层减前()
        Else
            页减()
            层最后()
        End If
    End Sub

    Private Sub 继续()
        If Not Is整页 Then
            层加前()
        Else
            页加()
            层最后()
        End If
    End Sub

    ''' <summary>
    ''' Switching to page mode redraws the full page; switching to layer mode keeps Myzz, so
    ''' stepping resumes from the current layer.
    ''' </summary>
    Private Sub 切换()
        If Not Is整页 Then
            Is整页 = True
            层最后()
            Yu.YuClass.GetMsg("切换为【翻页】模式", 0)
        Else
            Is整页 = False
            Yu.YuClass.GetMsg("切换为【翻层】模式", 0)
        End If
    End Sub


    Private Sub 显示一页_()
    End Sub

    ''' <summary>
    ''' On a board layer, each forward step adds one move until QP(1).Zs moves are shown, and the
    ''' next step then moves to the next layer; with Zs=3 the steps draw 1, 2 and 3 moves, and the
    ''' fourth advances.
    ''' </summary>
    Private Sub 层加前()
        If Is当前层是棋盘() = True Then
            Dim MyQZ As OBRONO.一个棋盘类 = MyT.棋(MyT.层次(Myzz).Y)
            If MyZZZ >= MyQZ.QP(1).Zs Then
                MyZZZ = 0
                层加_()
            Else
                MyZZZ = MyZZZ + 1
                ' Draws straight into the picture's bitmap, then Refresh repaints it.
                Dim G As Graphics = Graphics.FromImage(PictureBox1.Image)
                MyQZ.清空重画_落子到N_(G, New Point(PictureBox1.Width, PictureBox1.Height), MyZZZ)
                G.Dispose()
                PictureBox1.Refresh()

            End If
        Else
            层加_()
        End If
    End Sub


    ''' <summary>
    ''' Removes one move at a time; when MyZZZ reaches 0, the next backward step moves to the
    ''' previous layer.
    ''' </summary>
    Private Sub 层减前()
        If Is当前层是棋盘() = True Then
            Dim MyQZ As OBRONO.一个棋盘类 = MyT.棋(MyT.层次(Myzz).Y)
            If MyZZZ < 1 Then
                MyZZZ = 0
                层减()
            Else
                MyZZZ = MyZZZ - 1
                Dim G As Graphics = Graphics.FromImage(PictureBox1.Image)
                MyQZ.清空重画_落子到N_(G, New Point(PictureBox1.Width, PictureBox1.Height), MyZZZ)
                G.Dispose()
                PictureBox1.Refresh()
            End If
        Else
            层减()
        End If
    End Sub

    Private Function Is当前层是棋盘()
        ' A layer with X = 2 is a board, and its Y indexes MyT.棋.
        If MyT.层次(Myzz).X = 2 Then
            Is当前层是棋盘 = True
        Else
            Is当前层是棋盘 = False
        End If
    End Function

    Private Sub 层加_()
        ' Past the last layer this rolls over to the next page, which opens at its start layer.
        If Myzz < MyT.层次zs Then
            Myzz = Myzz + 1
            MyT.显示(PictureBox1, Myzz, True, False)
        Else
            页加()
        End If
    End Sub

    Private Sub 层减()
        ' At the start layer of page 1 nothing happens and no message is shown, unlike 页减.
        If Myzz > MyT.起步层次 Then
            Myzz = Myzz - 1
            MyT.显示(PictureBox1, Myzz, False, False)
        Else
            If MyH <> 1 Then
                页减()
                层最后()
            End If
        End If
    End Sub

    Private Sub 页加()
        ' Rebuilds MyT from the library item for the new page number; on the last page it only
        ' shows a message.
        If MyH < Amain.MyQj.当前库_.Z总数 Then
            MyH = MyH + 1
            MyT = New SH.讲义题(Amain.MyQj.当前库_.题J(MyH))
            Myzz = MyT.起步层次
            MyT.显示(PictureBox1, Myzz, False, False)
        Else
            Yu.YuClass.GetMsg("最后一页啦", 0)
        End If
    End Sub

    Private Sub 页减()
        If MyH > 1 Then
            MyH = MyH - 1
            MyT = New SH.讲义题(Amain.MyQj.当前库_.题J(MyH))
            Myzz = MyT.起步层次
            MyT.显示(PictureBox1, Myzz, False, False)
        Else
            Yu.YuClass.GetMsg("第一页啦", 0)
        End If
    End Sub

    Private Sub 层最后()
        Myzz = MyT.层次zs
        ' Only this call passes True as the last argument to 显示.
        MyT.显示(PictureBox1, Myzz, False, True)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Dim Mp As Point = New Point(e.X, e.Y)
        ' e is relative to the picture box; the returned layer index picks the region, and only
        ' board layers open the toolbar.
        Dim I As Integer = MyT.计算点击区域(Mp)
        If MyT.层次(I).X = 2 Then
            Dim QR As Rectangle = MyT.层次区域(I)
            弹出命令框(MyT.层次(I).Y, QR)
        End If
    End Sub

    ''' <summary>
    ''' R is in picture-box coordinates; buttons whose data is empty are hidden before the toolbar
    ''' is placed.
    ''' </summary>
    Public Sub 弹出命令框(ByVal H As Integer, ByVal R As Rectangle)
        MyX = H
        Dim MyQ As OBRONO.一个棋盘类 = MyT.棋(MyX)
        Dim C As Point = New Point(2, H)
        With ToolStrip3
            If MyQ.死活解答.解答(1).Zs = 0 Then
                ToolStripButton解死活题.Visible = False
            Else
                ToolStripButton解死活题.Visible = True
            End If
            If MyQ.选择解答.正解.Zs = 0 Then
                ToolStripButton解选择题.Visible = False
            Else
                ToolStripButton解选择题.Visible = True
            End If
            If MyQ.QP(1).Zs = 0 Then
                ToolStripButton变化图.Visible = False
            Else
                ToolStripButton变化图.Visible = True
            End If

            Dim W As Integer = R.Width
            ' Centres the toolbar under R, e.g. R.Left 100, R.Width 200 and toolbar width 300 give
            ' 50; the 0 clamp applies before the picture-box offset, so the toolbar never starts
            ' left of the picture.
            .Left = (R.Width - .Width) / 2 + R.Left
            If .Left < 0 Then .Left = 0
            ' Places the toolbar 10 px below the region.
            .Top = R.Top + R.Height + 10
            .Left = PictureBox1.Left + .Left
            .Top = PictureBox1.Top + .Top
            .BringToFront()


            .Visible = True

        End With
    End Sub

    Private Sub ToolStrip3_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip3.ItemClicked
    End Sub

    Private Sub ToolStripButton摆变化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton摆变化.Click
        Dim MyQZ As OBRONO.一个棋盘类 = MyT.棋(MyX)
        Dim MyZ As New Form自由落子示范
        ' Opens the free-play form on the board chosen by the last toolbar popup.
        MyZ.开始(MyQZ, 0)
    End Sub
    Private Sub ToolStripButton变化图_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton变化图.Click
        Dim MyQZ As OBRONO.一个棋盘类 = MyT.棋(MyX)
        Form变化图示范.开始(MyQZ)
    End Sub

    Private Sub ToolStripButton解死活题_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton解死活题.Click
        Dim MyQZ As OBRONO.一个棋盘类 = MyT.棋(MyX)
        Dim MyZ As New Form死活题示范
        MyZ.开始(MyQZ)
    End Sub

    Private Sub ToolStripButton解选择题_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton解选择题.Click
        Dim MyQZ As OBRONO.一个棋盘类 = MyT.棋(MyX)
        Dim MyZ As New Form选择题示范
        MyZ.开始(MyQZ)
    End Sub
  
    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click
        ' This button hides the toolbar without acting on the board.
        ToolStrip3.Visible = False
    End Sub
End Class
