Imports System.IO
Imports System.Reflection
Imports 讲义输入.SH

' The editor Form讲义题输入 (pages, text and picture layers, the hidden library), driven through its
' own handlers.
<Collection("程序")>
Public Class 编辑Tests
    Shared ReadOnly 左键 As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
    Shared ReadOnly 右键 As New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)

    ' Copy into and paste from the hidden library, new page, 页-- / 页++ / jump, delete page.
    <Fact>
    Public Sub 页操作()
        Dim 隐 As New 讲义库 : Amain.MyQj.隐形库 = 隐 : Amain.MyQjF.隐形图ZZ = 1
        Using F = 打开(), A As New 应答器, I As New 输入应答("1")
            Dim 库 = Amain.MyQj.当前库_
            点(F, "ToolStripMenuItem28_Click")
            点(F, "ToolStripButton2_Click") ' 复制
            点(F, "ToolStripMenuItem28_Click")
            点(F, "全新页ToolStripMenuItem_Click") ' page 1 saved, empty page 2 appended
            Assert.Equal({2, 2, 0}, {库.Z总数, 号(), 页().层次zs})
            点(F, "ToolStripButton12_Click") ' 页--
            Assert.Equal({1, 2}, {号(), 页().层次zs})
            点(F, "ToolStripButton14_Click") ' 页++
            Assert.Equal({2, 0}, {号(), 页().层次zs})
            点(F, "ToolStripLabel编号_Click") ' jump to 1
            Assert.Equal({1, 2}, {号(), 页().层次zs})
            Dim 页1 = 库.题J(1)
            Using B As New 应答器(GetType(Form隐形库挑选), Sub(x) 程序环境.调用(x, "Panel1_MouseDown", x, 左键))
                点(F, "粘贴页ToolStripMenuItem_Click") ' inserted after page 1
            End Using
            Assert.Equal({3, 2}, {库.Z总数, 号()})
            Assert.Equal(隐.题J(1), 库.题J(2))
            点(F, "ToolStripButton12_Click")
            点(F, "ToolStripButton6_Click") ' 删页: two layers, kept in the hidden library
            Assert.Equal({2, 1, 1}, {库.Z总数, 号(), 页().层次zs})
            Assert.Equal({2, 2}, {隐.Z总数, 隐.IsHave(页1)})
        End Using
    End Sub

    ' 起步层, 演示 from the current page (saved first), 标题 with key C writing res/aa.jyk.
    <Fact>
    Public Sub 起步层_演示_标题()
        Dim aa = Path.Combine(程序环境.目录, "res", "aa.jyk")
        File.Delete(aa)
        Using F = 打开(一页("一", 2), 一页("二", 2)), I As New 输入应答("2")
            Dim 库 = Amain.MyQj.当前库_
            点(F, "ToolStripButton14_Click")
            点(F, "ToolStripLabel起步层_Click")
            Dim 演示页 As Integer
            Using A As New 应答器(GetType(Form讲义演示), Sub(x) 演示页 = CInt(x.GetType().GetField("MyH", 输入应答.私有).GetValue(x)))
                点(F, "ToolStripButton4_Click")
            End Using
            Assert.Equal(2, 演示页)
            Assert.Equal(2, New 讲义题(库.题J(2)).起步层次)
            Dim 信息 As Action(Of Form) = Sub(x)
                程序环境.调用(x, "Form信息编辑_KeyPress", x, New KeyPressEventArgs("C"c))
                x.Controls.Find("TextBox标题", True)(0).Text = "吃子"
                点(x, "PictureBox确定_Click")
            End Sub
            Using A As New 应答器, B As New 应答器(GetType(Form信息编辑), 信息)
                点(F, "标题ToolStripMenuItem_Click")
            End Using
            Assert.Equal("吃子", 库.标题)
            Assert.Equal(库.题J(2), New 讲义库(aa).题J(2))
        End Using
    End Sub

    ' Add, edit by double click (# refused), entry mode and its preview, layer order, delete.
    <Fact>
    Public Sub 文字层()
        Using F = 打开()
            点(F, "ToolStripMenuItem28_Click")
            Using A As New 应答器, I As New 输入应答("一#二", "黑先")
                点(F, "PictureBox串1_DoubleClick")
                Assert.Equal(1, A.消息数)
            End Using
            Assert.Equal("黑先", 页().串(1).串)
            点(F, "ToolStripMenuItem28_Click")
            点(F, "PictureBox串1_Click")
            For k = 1 To 20 : 点(F, "ToolStripButton15_Click") : Next ' smaller, down to 8
            Assert.Equal(8, 页().串(1).字体大小)
            点(F, "Button4_Click") ' one step down
            Dim P = F.PictureBox串1, 终 = P.Location
            F.ComboBox进入模式.SelectedIndex = 2 ' 右边进入
            Assert.True(F.Timer1.Enabled)
            程序环境.等待(Function() P.Left <> 终.X)
            Assert.True(P.Left > 终.X AndAlso P.Top = 终.Y)
            程序环境.等待(Function() Not F.Timer1.Enabled)
            Assert.Equal(终, P.Location)
            Assert.Equal(3, New 讲义题(页().MeToStr).串(1).进入方式)
            Using A As New 应答器, I As New 输入应答("3", "2")
                点(F, "Label层数_Click") ' there is no layer 3
                Assert.Equal(0, A.消息数)
                点(F, "Label层数_Click")
                Assert.Equal({New Point(1, 2), New Point(1, 1)}, 页().层次.Skip(1).Take(2).ToArray())
                程序环境.调用(F, "PictureBox串1_MouseUp", P, 右键)
            End Using
            Assert.Equal(1, 页().层次zs)
            Assert.False(P.Visible)
        End Using
    End Sub

    ' Add a picture layer, double click: the picker imports a JPEG into res/ (found again by the
    ' start-up load) and picks it; size.
    <Fact>
    Public Sub 图片层()
        Dim 源 = Path.Combine(Path.GetTempPath(), "导入.1.jpg")
        Using B As New Bitmap(30, 20) : B.Save(源, Imaging.ImageFormat.Jpeg) : End Using
        Dim N = Amain.MyQj.图片集P.图片Zs + 1
        Try
            Using F = 打开()
                点(F, "Form讲义题输入_Load") ' a second opening: one click still opens one box
                点(F, "添加图片层ToolStripMenuItem_Click")
                Dim 挑选 As Action(Of Form) = Sub(x)
                    点(x, "ToolStripButton2_Click") ' 导入
                    点(x, "ToolStripButton1_Click") ' 最后
                    点(x, "PictureBox" & (N - Amain.MyQj.图片集P.ZZ + 1) & "_Click")
                End Sub
                Using A As New 应答器, I As New 输入应答(源), C As New 应答器(GetType(Form挑选图片), 挑选)
                    程序环境.调用(F, "PictureBox图片1_MouseDoubleClick", F, 左键)
                End Using
                Assert.Equal(N, New Yu.图片集(Amain.MyQjF.文件目录).图片Zs)
                ' The size box is wide enough to click, and 返回 stays on the toolbar beside it.
                Assert.Equal({52, ToolStripItemPlacement.Main}, {F.ToolStripTextBox2.TextBox.Width, F.ToolStripButton24.Placement})
                Using I As New 输入应答("50", "20")
                    程序环境.调用(F.ToolStripTextBox2.TextBox, "OnClick", EventArgs.Empty)
                End Using
                Dim 存 = New 讲义题(页().MeToStr).图(1)
                Assert.Equal({N, 50}, {存.图片编号, 存.大小})
            End Using
        Finally
            For Each 新 In Directory.GetFiles(Path.Combine(程序环境.目录, "res"), N & ".*") : File.Delete(新) : Next
        End Try
    End Sub

    ' Through 粘贴页: page on by threes, delete an entry (right click), pick; then clear.
    <Fact>
    Public Sub 隐形库()
        Dim 隐 As New 讲义库
        For i = 1 To 5 : 隐.添加(一页("页" & i)) : Next
        Amain.MyQj.隐形库 = 隐 : Amain.MyQjF.隐形图ZZ = 1
        Dim 可见 As Boolean() = Nothing
        Using F = 打开(), A As New 应答器
            Dim 挑选 As Action(Of Form) = Sub(x)
                Dim Y = CType(x, Form隐形库挑选)
                点(Y, "ToolStripButton3_Click")
                点(Y, "ToolStripButton3_Click") ' no entry 7: stays at 4-5
                程序环境.调用(Y, "Panel3_MouseDown", Y, 左键) ' no entry 6: nothing picked
                可见 = {Y.PictureBox串1.Visible, Y.PictureBox串11.Visible, Y.PictureBox串21.Visible, CInt(Y.GetType().GetField("BackH", 输入应答.私有).GetValue(Y)) = -2}
                程序环境.调用(Y, "Panel2_MouseDown", Y, 右键)
                程序环境.调用(Y, "Panel1_MouseDown", Y, 左键)
            End Sub
            Using B As New 应答器(GetType(Form隐形库挑选), 挑选)
                点(F, "粘贴页ToolStripMenuItem_Click")
            End Using
            Assert.Equal({True, True, False, True}, 可见)
            Assert.Equal({4, 1, 0}, {隐.Z总数, Amain.MyQj.当前库_.Z总数, 隐.IsHave(一页("页5"))})
            隐.is修改过 = False
            Using B As New 应答器(GetType(Form隐形库挑选), Sub(x) 点(x, "ToolStripButton2_Click"))
                点(F, "粘贴页ToolStripMenuItem_Click")
            End Using
            Assert.Equal(0, 隐.Z总数)
            Assert.True(隐.is修改过) ' so that the list writes the cleared library out
            Assert.Equal(一页("页3"), Amain.MyQj.当前库_.题J(1))
        End Using
    End Sub

    Private Shared Function 打开(ParamArray 页() As String) As Form讲义题输入
        Amain.MyQj.当前库_ = New 讲义库
        For Each S In 页 : Amain.MyQj.当前库_.添加(S) : Next
        Dim F As New Form讲义题输入
        F.Show()
        Return F
    End Function

    Private Shared Function 一页(ByVal 文字 As String, Optional ByVal 层 As Integer = 1) As String
        Dim T As New 讲义题
        For k = 1 To 层
            T.串(k).串 = 文字 : T.层次(k) = New Point(1, k)
        Next
        T.层次zs = 层
        Return T.MeToStr
    End Function

    Private Shared Function 页() As 讲义题
        Return Amain.MyQj.当前题_
    End Function
    Private Shared Function 号() As Integer
        Return Amain.MyQj.当前题存储号
    End Function

    Private Shared Sub 点(ByVal O As Object, ByVal 名 As String)
        程序环境.调用(O, 名, O, EventArgs.Empty)
    End Sub
End Class

''' <summary>While it lives, answers each InputBox (on Mono a bare Form with a TextBox) or file dialog with the next of 回答.</summary>
Public Class 输入应答
    Implements IDisposable
    Dim Tm As New Timer With {.Interval = 100}
    Public Const 私有 As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    Public Sub New(ParamArray 回答() As String)
        Dim Q As New Queue(Of String)(回答)
        AddHandler Tm.Tick, Sub()
            For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                If Not F.Visible OrElse F.DialogResult <> DialogResult.None OrElse Q.Count = 0 Then Continue For
                If F.GetType() Is GetType(Form) Then
                    F.Controls.OfType(Of TextBox).Single().Text = Q.Dequeue()
                    F.DialogResult = DialogResult.OK
                ElseIf F.GetType().Name = "DialogForm" Then ' Mono's file dialog
                    Dim D = F.GetType().GetField("owner", 私有).GetValue(F)
                    CType(GetType(FileDialog).GetField("fileNameComboBox", 私有).GetValue(D), ComboBox).Text = Q.Dequeue()
                    CType(GetType(FileDialog).GetField("openSaveButton", 私有).GetValue(D), Button).PerformClick()
                End If
            Next
        End Sub
        Tm.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tm.Dispose()
    End Sub
End Class
