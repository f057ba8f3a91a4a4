Imports System.IO
Imports System.Reflection
Imports 讲义输入.SH

' Editing, deleting, presenting and exporting a lecture through the menu and keys of Form讲义列表,
' each on a collection code of its own (mode 3).
<Collection("程序")>
Public Class 讲义Tests
    ' 编辑 on row 2 opens the editor on lecture 2; a text layer added there and the exit area
    ' store the page and upload lecture 2, to slot 2 only.
    <Fact>
    Public Sub 编辑()
        Dim F As Form讲义列表 = 列表于("4444444441", 0, "甲", "乙")
        F.ListBox1.SelectedIndex = 1
        Dim N As Integer = 程序环境.请求.Count
        Using A As New 应答器(GetType(Form讲义题输入),
            Sub(E)
                Using New 应答器
                    程序环境.调用(E, "ToolStripMenuItem28_Click", E, EventArgs.Empty)
                    程序环境.调用(E, "Form讲义题输入_MouseDown", E, New MouseEventArgs(MouseButtons.Left, 1, 85 * E.Width \ 1600, 52 * E.Height \ 900, 0))
                End Using
            End Sub)
            程序环境.调用(F, "编辑ToolStripMenuItem_Click", F, EventArgs.Empty)
        End Using
        Assert.Equal({"4444444441 001 002"}, 程序环境.请求自(N).Where(Function(R) R.Contains(" 001 ")))
        Dim L As 讲义库 = 下载("4444444441", 2)
        Assert.Equal("乙", L.标题)
        Assert.Equal(1, L.Z总数)
        Assert.Equal(1, New 讲义题(L.题J(1)).层次zs)
        Assert.Equal(1, F.ListBox1.SelectedIndex)
        F.Dispose()
    End Sub

    ' 删除 of row 2, chosen from the menu that a click opens (Mono follows the mouse-up with a
    ' move at the same point, which must leave it open), confirmed: lecture 3 moves up to slot 2
    ' and slot 3 goes.
    <Fact>
    Public Sub 删除()
        Dim F As Form讲义列表 = 列表于("4444444442", 0, "甲", "乙", "丙")
        F.ListBox1.SelectedIndex = 1
        Dim 点 = F.ListBox1.PointToClient(Control.MousePosition)
        Dim E As New MouseEventArgs(MouseButtons.Left, 1, 点.X, 点.Y, 0)
        程序环境.调用(F, "ListBox1_MouseDown", F.ListBox1, E)
        程序环境.调用(F, "ListBox1_MouseMove", F.ListBox1, E)
        Assert.True(F.ContextMenuStrip1.Visible)
        Using A As New 应答器
            F.删除ToolStripMenuItem.PerformClick()
            Assert.Equal(2, A.消息数)
        End Using
        Assert.Equal(2, New 网络讲义库集合("4444444442").申请总数())
        Assert.Equal({"甲", "丙"}, {下载("4444444442", 1).标题, 下载("4444444442", 2).标题})
        Assert.Equal("", New 网络讲义库集合("4444444442").申请下载(3))
        Assert.Equal(2, F.ListBox1.Items.Count)
        F.Dispose()
    End Sub

    ' 演示 opens the presenter at page 1 showing the whole page; space and "." go forward, ","
    ' back, M turns to a layer at a time and back; Esc closes it, the exit area too; an empty
    ' lecture only says so.
    <Fact>
    Public Sub 演示()
        Dim F As Form讲义列表 = 列表于("4444444443", 2, "甲")
        Call New 网络讲义库集合("4444444443").申请添加()
        F.列表()
        Dim 记 As New List(Of String), 次 As Integer
        Using A As New 应答器(GetType(Form讲义演示),
            Sub(D)
                Dim 态 As Func(Of String) = Function() 取(D, "MyH") & "," & 取(D, "Myzz")
                Dim 关 As Integer, H As FormClosingEventHandler = Sub() 关 += 1
                次 += 1
                Using M As New 应答器
                    记.Add(态())
                    If 次 = 1 Then
                        For Each K As Char In " ,.M,.M"
                            键(D, K) : 记.Add(态())
                        Next
                        记.Add(M.消息数.ToString)
                    End If
                    AddHandler D.FormClosing, H
                    If 次 = 1 Then
                        程序环境.调用(D, "Form讲义演示_KeyDown", D, New KeyEventArgs(Keys.Escape))
                    Else
                        程序环境.调用(D, "Form讲义演示_MouseDown", D, New MouseEventArgs(MouseButtons.Left, 1, 90 * D.Width \ 1680, 50 * D.Height \ 945, 0))
                    End If
                    RemoveHandler D.FormClosing, H
                End Using
                记.Add("关" & 关)
            End Sub)
            F.ListBox1.SelectedIndex = 0
            程序环境.调用(F, "演示ToolStripMenuItem_Click", F, EventArgs.Empty)
            程序环境.调用(F, "演示ToolStripMenuItem_Click", F, EventArgs.Empty)
            F.ListBox1.SelectedIndex = 1
            程序环境.调用(F, "演示ToolStripMenuItem_Click", F, EventArgs.Empty)
            Assert.Equal(1, A.消息数)
        End Using
        Assert.Equal({"1,2", "2,2", "1,2", "2,2", "2,2", "2,1", "2,2", "2,2", "2", "关1", "1,2", "关1"}, 记)
        F.Dispose()

        ' On a board layer in layer mode, "," takes back the move shown and repaints the board.
        Dim 题 As New 讲义题, 画 As Integer
        题.棋(1).QP(1).添加(4, 4) : 题.插入层(New Point(2, 1), 1)
        Amain.MyQj.当前库_ = New 讲义库 : Amain.MyQj.当前库_.添加(题.MeToStr)
        Using A As New 应答器(GetType(Form讲义演示), Sub(D)
            Using M As New 应答器
                键(D, "M"c) : 键(D, "."c)
            End Using
            AddHandler D.Controls("PictureBox1").Paint, Sub() 画 += 1
            键(D, ","c)
            记 = New List(Of String) From {取(D, "MyZZZ")}
        End Sub)
            Call New Form讲义演示().开始(1)
        End Using
        Assert.Equal({"0"}, 记)
        Assert.True(画 > 0)
    End Sub

    ' Key K writes every lecture of the shown collection, in order, to res/MyCs.jyk.
    <Fact>
    Public Sub 导出()
        Dim F As Form讲义列表 = 列表于("4444444444", 1, "甲", "乙")
        File.Delete(Path.Combine(程序环境.目录, "res", "MyCs.jyk"))
        Using A As New 应答器
            程序环境.调用(F, "Form讲义列表_KeyPress", F, New KeyPressEventArgs("K"c))
            Assert.Equal(1, A.消息数)
        End Using
        Dim 库集 As New 讲义库集合(Amain.MyQjF.文件目录 & "MyCs.jyk", "0000013989")
        Assert.Equal(2, 库集.Z总数)
        For H As Integer = 1 To 2
            Assert.Equal(New 网络讲义库集合("4444444444").申请下载(H), 库集.题J(H).Meto大串)
        Next
        F.Dispose()
    End Sub

    ' Puts lectures titled 标题 in slots 1.. of collection 代码, each with 页数 pages of two text
    ' layers, and opens the list on that collection.
    Private Function 列表于(ByVal 代码 As String, ByVal 页数 As Integer, ParamArray 标题() As String) As Form讲义列表
        For I As Integer = 0 To 标题.Length - 1
            Dim L As New 讲义库 With {.标题 = 标题(I)}
            For P As Integer = 1 To 页数
                Dim T As New 讲义题
                T.插入层(New Point(1, 1), 1) : T.插入层(New Point(1, 2), 2)
                L.添加(T.MeToStr)
            Next
            Call New 网络讲义库集合(代码).申请上传(I + 1, L.MeTo串集.Meto大串)
        Next
        Amain.MyQj.全局机构 = 代码
        Amain.MyQj.库集Mode = 3
        Dim F As New Form讲义列表
        F.Show()
        Return F
    End Function

    Private Function 下载(ByVal 代码 As String, ByVal H As Integer) As 讲义库
        Dim L As New 讲义库
        L.由下载串初始化(New 网络讲义库集合(代码).申请下载(H))
        Return L
    End Function

    Private Function 取(ByVal O As Object, ByVal 名 As String) As String
        Return O.GetType().GetField(名, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(O).ToString
    End Function

    Private Sub 键(ByVal D As Form, ByVal K As Char)
        程序环境.调用(D, "Form讲义演示_KeyPress", D, New KeyPressEventArgs(K))
    End Sub
End Class
