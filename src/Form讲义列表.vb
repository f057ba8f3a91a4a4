' Lists the 讲义 entries of the library collection chosen by MyQj.库集Mode in a ListBox, and lays the
' form out on a fixed 1680×945 design frame scaled to a 16:9 area of the screen. The three mode
' labels set the mode and call 换讲义, which replaces MyQj.当前库集_ and rebuilds the list through 列表.
' The context menu reads ListBox1.SelectedIndex and adds one, because the collection counts
' entries from 1. Clicks on the form background are mapped back into the design frame to hit the
' painted exit and new areas. All of this works through the shared state in MyQj and MyQjF.
Imports 讲义输入.SH
Imports 讲义输入.Yu

Public Class Form讲义列表
    ''' <summary>
    ''' Values are in the 1680×945 design frame and are scaled at load by Me.Width\1680 and
    ''' Me.Height\945; on a 1920-wide form, X=245 becomes 245*1920\1680 = 280.
    ''' </summary>
    Dim My留白location As New Point(245, 197) '长1680-480，宽945-440  千万不要设置成相对值(%),因为实际可视范围已经缩小；主图片是16：9
    Dim My中央size As New Point(1190, 500)  '宽×高，拥有一个标题  ，1680-1190=490
    ''' <summary>
    ''' Hit rectangles in the same design frame; the strict &gt; and &lt; tests in the form's
    ''' MouseDown leave their edge pixels outside.
    ''' </summary>
    Dim My退出location As New Point(54, 33), My退出终点 As New Point(134, 91)
    Dim My新建location As New Point(710, 790), My新建终点 As New Point(960, 890)  '传统阴影
    ''' <summary>
    ''' Set once in Load by 自动计算合适size and passed to 返回目录串集 so the names are padded to a common
    ''' width.
    ''' </summary>
    Dim My长 As Integer     ' 每行的长度（包括空格）
    ''' <summary>
    ''' Holds SelectedIndex+1 (1-based); a cleared selection (-1) leaves the previous value in
    ''' place.
    ''' </summary>
    Dim MyH As Integer      ' 0表示无有效选择   ，
    ''' <summary>
    ''' K or k exports the whole current collection into MyCs.jyk under the default-mode id string;
    ''' Z总数 is zeroed first so the target starts empty.
    ''' </summary>
    Private Sub Form讲义列表_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = "K" Or e.KeyChar = "k" Then
            '保存所有当前讲义库的所有内容到"MyCs.Jyk"文件
            Dim 库集_ As New 讲义库集合(MyQjF.文件目录 & "MyCs.jyk", "0000013989")
            库集_.Z总数 = 0
            MyQj.当前库集_.全库下载(库集_, 1)    '内部已经设置了is修改过=1
            库集_.存盘()

            GetMsg("okok", 0)
        End If
    End Sub
 
    ''' <summary>
    ''' Hides itself while sizing, so the welcome form shows until the list is filled and the form
    ''' is made visible again.
    ''' </summary>
    Private Sub Form讲义列表_Load(sender As Object, e As EventArgs) Handles MyBase.Load       '设置控件参数
        Form欢迎.Show()
        Me.Visible = False

        ' 自动计算窗体位置和大小
        If (全局变量Screen.X / 全局变量Screen.Y) < 16 / 9 Then
            Me.Size = New Point(全局变量Screen.X, 全局变量Screen.X * 9 / 16)
        Else
            Me.Size = New Point(全局变量Screen.Y * 16 / 9, 全局变量Screen.Y)
        End If
        Me.Location = New Point((全局变量Screen.X - Me.Width) / 2, (全局变量Screen.Y - Me.Height) / 2)

        '设置listbox的size和location
        ListBox1.Size = New Point(My中央size.X * Me.Width \ 1680, My中央size.Y * Me.Height \ 945)
        ListBox1.Location = New Point(My留白location.X * Me.Width \ 1680, My留白location.Y * Me.Height \ 945)
        Dim Base As Integer       '控件的基数
        '设置listbox的字体大小
        If ListBox1.Width < 1000 Then
            Base = 16
        ElseIf ListBox1.Width < 1250 Then
            Base = 18
        Else
            Base = 20
        End If
        ' Without Is小字体 every size steps down by 3, e.g. 16 becomes 13 and the labels go from 40
        ' to 32.5 points.
        If Not MyQjF.Is小字体 Then Base -= 3  '实际测试：高分辨率下需要自适应

        Label幼儿.Font = New Font("", Base * 2.5)
        Label少儿.Font = New Font("", Base * 2.5)
        Label机构.Font = New Font("", Base * 2.5)
        ' Labels scale from their designer positions against a 1200×700 frame, not the ListBox's
        ' 1680×945; Load runs once, so they are scaled only once.
        Label幼儿.Location = New Point(Label幼儿.Left * Me.Width \ 1200, Label幼儿.Top * Me.Height \ 700)
        Label少儿.Location = New Point(Label少儿.Left * Me.Width \ 1200, Label少儿.Top * Me.Height \ 700)
        Label机构.Location = New Point(Label机构.Left * Me.Width \ 1200, Label机构.Top * Me.Height \ 700)
        '测试手提:横向挤在一起
        If Not MyQjF.Is小字体 Then
            ' Only 幼儿 and 机构 move; Label少儿 keeps its scaled position.
            Label幼儿.Left *= 0.8
            Label幼儿.Top *= 0.8
            Label机构.Left *= 0.8
            Label机构.Top *= 0.8
        End If

        ListBox1.Font = New Font("楷体", Base)
        ' Must come after the ListBox font and width are set, because the measurement uses both.
        My长 = 自动计算合适size()

        Me.Refresh()    '换换图片
        换讲义()

        Me.Visible = True
        Me.BringToFront()
    End Sub
    ''' <summary>
    ''' Flushes a modified hidden library first so switching collections keeps its changes; then
    ''' permission sets menu visibility, the chosen label turns OrangeRed, and the list is rebuilt.
    ''' </summary>
    Private Sub 换讲义()             ' 按照后台参数载入新的讲义
        If MyQj.隐形库.is修改过 Then
            MyQj.隐形库.写入文件(MyQjF.隐形库文件名)
        End If
        编辑ToolStripMenuItem.Visible = MyQjF.Is允许输入佳弈
        删除ToolStripMenuItem.Visible = MyQjF.Is允许输入佳弈
        ' Same as Not Is允许输入佳弈: the 机构 label is hidden for users who may enter content.
        Label机构.Visible = If(MyQjF.Is允许输入佳弈, False, True)

        Dim 文件名, 讲义库集Str As String
        ' 1 找到或创建
        Select Case MyQj.库集Mode
            Case = 1        ' 幼儿讲义
                Label幼儿.ForeColor = Color.OrangeRed
                Label机构.ForeColor = Color.White
                Label少儿.ForeColor = Color.White
                文件名 = MyQjF.文件目录 & "MyT.Jyk"
                讲义库集Str = "9999999990"
            Case = 2        ' 少儿讲义
                Label少儿.ForeColor = Color.OrangeRed
                Label机构.ForeColor = Color.White
                Label幼儿.ForeColor = Color.White
                文件名 = MyQjF.文件目录 & "MyT1.Jyk"
                讲义库集Str = "9999999991"
            ' Mode 3 shows 编辑 and 删除 whatever the permission set just above.
            Case = 3        ' 全局讲义
                Label机构.ForeColor = Color.OrangeRed
                Label幼儿.ForeColor = Color.White
                Label少儿.ForeColor = Color.White
                文件名 = MyQjF.文件目录 & "MyTT.Jyk"
                讲义库集Str = MyQj.全局机构
                编辑ToolStripMenuItem.Visible = True
                删除ToolStripMenuItem.Visible = True
            Case Else         ' 默认常规讲义
                Label机构.ForeColor = Color.White
                Label幼儿.ForeColor = Color.White
                Label少儿.ForeColor = Color.White

                文件名 = MyQjF.文件目录 & "MyCs.Jyk"
                讲义库集Str = "0000013989"
        End Select
        ' The collection is built from the id string alone.
        MyQj.当前库集_ = New 网络讲义库集合(讲义库集Str)
        ' 2 列出目录
        列表()
    End Sub
    ''' <summary>
    ''' Starts at 45 and steps down until "好"+(2*X长+7 spaces)+"好" measures narrower than the
    ''' ListBox; at 45 that is 97 spaces.
    ''' </summary>
    Private Function 自动计算合适size() As Integer
        Dim Fsize As Single     ' 折算后的fontsize
        Fsize = ListBox1.Font.Size
        Dim X长 As Integer = 45
        Do
            Dim TMP = "好" & Space(X长 * 2 + 7) & "好"
            ' Fsize is a Single but the parameter is Integer, so a size like 13.5 is rounded
            ' before measuring.
            If Get字符串宽度(TMP, Fsize).X < ListBox1.Width Then
                自动计算合适size = X长
                Exit Function
            End If
            X长 -= 1
        Loop
    End Function
    ''' <summary>
    ''' Measures in the ListBox's font family with a temporary Font and Graphics, both disposed
    ''' before returning.
    ''' </summary>
    Public Function Get字符串宽度(ByVal Str As String, ByVal Fsize As Integer) As Point
        Dim ft As Font                      ' 使用传入的字体和字号创建 Font 对象。                  
        ft = New Font(ListBox1.Font.Name, Fsize, FontStyle.Regular)
        ' 测量文本所占用的空间。                  
        Dim G As Graphics = Me.CreateGraphics()
        Dim size As SizeF = G.MeasureString(Str, ft)      ' 不使用Me.Font，获得的是系统默认宽度的

        G.Dispose() : ft.Dispose()
        ' 返回计算的宽度。                  
        Return New Point(size.Width, size.Height)
    End Function
    ''' <summary>
    ''' Item i-1 shows entry i: its number padded to 4 characters, then its fixed-width name.
    ''' </summary>
    Sub 列表() ' 主要就是自动填充几个空格，使其显示长度接近=My长，超过不影响用户体验

        Dim 讲义名集 As 串集  '定长的讲义名集
        讲义名集 = MyQj.当前库集_.返回目录串集(My长)

        ListBox1.Items.Clear()
        Dim 讲义库总数 = MyQj.当前库集_.申请总数()
        For i = 1 To 讲义库总数
            ListBox1.Items.Add(Yu.Str.返回定长Str后加空格(i.ToString, 4) & 讲义名集.GetStr(i))
        Next
    End Sub
    ''' <summary>
    ''' Any mouse button opens the menu at the cursor, over whatever selection the click has just
    ''' set.
    ''' </summary>
    Private Sub ListBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown
        Dim h = ListBox1.SelectedIndex
        ContextMenuStrip1.Show(ListBox1, New Point(e.X, e.Y))
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim X = ListBox1.SelectedIndex
        If X <> -1 Then
            MyH = X + 1
        End If
    End Sub
    ''' <summary>
    ''' Maps the click back into the design frame: at (100,60) on a 1365×768 form, 100*1680\1365 =
    ''' 123 and 60*945\768 = 73, which is inside the exit box.
    ''' </summary>
    Private Sub Form讲义列表_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim Xy = New Point(e.X * 1680 \ Me.Width, e.Y * 945 \ Me.Height)
        If Xy.X > My退出location.X And Xy.X < My退出终点.X AndAlso Xy.Y > My退出location.Y And Xy.Y < My退出终点.Y Then
            ' Written here because End stops the program at once, without closing events.
            If MyQj.隐形库.is修改过 Then
                MyQj.隐形库.写入文件(MyQjF.隐形库文件名)
            End If
            End
        End If
        If Xy.X > My新建location.X And Xy.X < My新建终点.X AndAlso Xy.Y > My新建location.Y And Xy.Y < My新建终点.Y Then
            ' Without entry permission, 新建 works only when 库集Mode is 3 or more.
            If Not MyQjF.Is允许输入佳弈 And MyQj.库集Mode < 3 Then
                GetMsg("您没有新建讲义的权限！", 0) : Exit Sub
            End If
            MyQj.当前库集_.申请添加()
            列表()
        End If
        Dim H = ListBox1.SelectedIndex
    End Sub
    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
    End Sub
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening        ' 失效，根据事件／属性禁用右键菜单方法。这是因为点击右键，会同时设置selectIndex，之后才弹出右键菜单
    End Sub
    Private Sub ListBox1_Resize(sender As Object, e As EventArgs) Handles ListBox1.Resize
    End Sub
    Private Sub ListBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseMove
        ' MousePosition and the menu's Bounds are both in screen coordinates, so leaving the
        ' menu's area over the ListBox closes it.
        If Not ContextMenuStrip1.Bounds.Contains(MousePosition) Then ContextMenuStrip1.Hide()
    End Sub
    Private Sub 演示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 演示ToolStripMenuItem.Click
        Dim H = ListBox1.SelectedIndex
        If H <> -1 Then
            MyQj.当前库_ = 下载读出(H + 1)
            ' An entry with Z总数 = 0 is reported and not shown.
            If MyQj.当前库_.Z总数 = 0 Then GetMsg("空题无法显示！", 0) : Exit Sub
            Form讲义演示.开始(1)
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' H is 1-based. Clearing is修改过 after loading lets the edit handler tell whether the dialog
    ''' changed anything.
    ''' </summary>
    Private Function 下载读出(ByVal H As Integer) As 讲义库
        Dim bps As 讲义库 = New 讲义库
        Dim str = MyQj.当前库集_.申请下载(H)
        bps.由下载串初始化(str)
        bps.is修改过 = False   ' 读入后不是修改过的
        Return bps
    End Function
    Private Sub 编辑ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 编辑ToolStripMenuItem.Click
        Dim Xh = ListBox1.SelectedIndex
        If Xh = -1 Then Exit Sub
        MyQj.当前库_ = 下载读出(Xh + 1)

        ' Set before the modal dialog opens; is修改过 is read after ShowDialog returns, and the old
        ' selection is put back after the list is rebuilt.
        MyQj.当前库存储号 = Xh + 1              ' 使能修改内容
        Form讲义题输入.ShowDialog()
        If MyQj.当前库_.is修改过 Then
            列表()
            ListBox1.SelectedIndex = Xh
        End If
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Dim Xh = ListBox1.SelectedIndex
        If Xh = -1 Then Exit Sub
        If GetMsg("将删除一个讲义！", 1) = False Then Exit Sub
        Dim Xh1 = Xh + 1
        Dim 库集_ As New 讲义库集合
        ' Order matters: entries are read starting at Xh1+1 and written back starting at Xh1
        ' before 申请删除 removes the last index Z.
        MyQj.当前库集_.全库下载(库集_, Xh1 + 1)        '内部已经设置了is修改过=1
        MyQj.当前库集_.全库上传(库集_, Xh1)         '内部会调入文件名，最后保存
        ' 修改队列文件，更新总数
        Dim Z = MyQj.当前库集_.申请总数()
        MyQj.当前库集_.申请删除(Z)
        列表()
    End Sub

    ''' <summary>
    ''' Clicking the label of the current mode does nothing, which avoids a reload.
    ''' </summary>
    Private Sub Label机构_Click(sender As Object, e As EventArgs) Handles Label机构.Click
        If MyQj.库集Mode = 3 Then Exit Sub
        MyQj.库集Mode = 3
        换讲义()
    End Sub

    Private Sub Label幼儿_Click(sender As Object, e As EventArgs) Handles Label幼儿.Click
        If MyQj.库集Mode = 1 Then Exit Sub
        MyQj.库集Mode = 1
        换讲义()
    End Sub

    Private Sub Form讲义列表_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub Label少儿_Click(sender As Object, e As EventArgs) Handles Label少儿.Click
        If MyQj.库集Mode = 2 Then Exit Sub
        MyQj.库集Mode = 2
        换讲义()
    End Sub

    Private Sub YyToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

End Class
