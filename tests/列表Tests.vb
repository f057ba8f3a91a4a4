Imports System.Diagnostics
Imports System.IO

<Collection("程序")>
Public Class 列表Tests
    ' The real part.exe with a 10-character code asks the server for the list of 9999999990;
    ' with another length it ends by itself, having asked nothing.
    <Fact>
    Public Sub 启动()
        Dim N As Integer = 程序环境.请求.Count
        Dim P As Process = 启动("12345")
        Assert.True(P.WaitForExit(20000))
        Assert.Empty(程序环境.请求自(N))

        P = 启动("1234567890")
        程序环境.等待(Function() 程序环境.请求自(N).Contains("9999999990 003 000"))
        Dim 退出了 As Boolean = P.HasExited
        P.Kill()
        Assert.False(退出了)
        Assert.Contains("9999999990 003 000", 程序环境.请求自(N))
    End Sub

    Private Function 启动(ByVal 代码 As String) As Process
        Dim I As New ProcessStartInfo("mono", """" & Path.Combine(程序环境.目录, "part.exe") & """ " & 代码)
        I.UseShellExecute = False
        Return Process.Start(I)
    End Function

    ' Through Form讲义列表: the labels switch between the server's collections, and the
    ' 新建 area adds a lecture only with the right.
    <Fact>
    Public Sub 分类与新建()
        Dim 库集 As New SH.网络讲义库集合("9999999991")
        库集.申请添加()
        Amain.MyQj.全局机构 = "1234567890"
        Amain.MyQjF.Is允许输入佳弈 = False
        Amain.MyQj.库集Mode = 1
        Dim F As New Form讲义列表
        F.Show()
        Dim 幼儿 As Integer = F.ListBox1.Items.Count
        程序环境.调用(F, "Label少儿_Click", F, EventArgs.Empty)
        Assert.Equal("9999999991", Amain.MyQj.当前库集_.机构代码)
        Assert.Equal(库集.申请总数(), F.ListBox1.Items.Count)

        Dim N As Integer = 程序环境.请求.Count
        Using A As New 应答器
            新建(F)
            Assert.Equal(1, A.消息数)
        End Using
        Assert.DoesNotContain(程序环境.请求自(N), Function(R) R.Contains(" 001 "))
        Assert.Equal(库集.申请总数(), F.ListBox1.Items.Count)

        Amain.MyQjF.Is允许输入佳弈 = True
        新建(F)
        Assert.Equal(库集.申请总数(), F.ListBox1.Items.Count)
        Assert.Contains("9999999991 001 " & F.ListBox1.Items.Count.ToString("000"), 程序环境.请求自(N))

        程序环境.调用(F, "Label幼儿_Click", F, EventArgs.Empty)
        Assert.Equal(幼儿, F.ListBox1.Items.Count)
        F.Dispose()
    End Sub

    Private Sub 新建(ByVal F As Form讲义列表)
        程序环境.调用(F, "Form讲义列表_MouseDown", F, New MouseEventArgs(MouseButtons.Left, 1, 800 * F.Width \ 1680, 840 * F.Height \ 945, 0))
    End Sub

    ' The rules under the list: a lecture of more pieces than the callers' arrays hold comes back
    ' whole from the server, and a server that can't be reached answers "error", the word that
    ' 全库上传 stops on.
    <Fact>
    Public Sub 规则_长讲义与无服务器()
        Dim 库集 As New SH.网络讲义库集合("5555555555")
        Dim L As New SH.讲义库
        For I As Integer = 1 To 60
            L.添加("页" & I)
        Next
        库集.申请上传(1, L.MeTo串集.Meto大串)
        Dim L2 As New SH.讲义库
        L2.由下载串初始化(库集.申请下载(1))
        Assert.Equal(60, L2.Z总数)
        Assert.Equal("页60", L2.题J(60))

        Global.讲义输入.My.MySettings.Default("讲义服务器") = "http://127.0.0.1:9/"
        Try
            Assert.Equal("error", NetNet.NetHTTP.请求("JY15555555555004000|"))
        Finally
            Global.讲义输入.My.MySettings.Default("讲义服务器") = "http://127.0.0.1:8741/"
        End Try
    End Sub
End Class
