Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the lecture-server stand-in (stubs/) on a fresh data folder at the program's default
''' address, and lays the program's globals the way Amain.main does before its first window.
''' </summary>
Public Class 程序环境
    Implements IDisposable
    Public Shared ReadOnly 请求 As New List(Of String)
    Public Shared 目录 As String = AppDomain.CurrentDomain.BaseDirectory
    Dim P As Process

    Public Sub New()
        Dim 数据 As String = Path.Combine(Path.GetTempPath(), "lectures" & Guid.NewGuid.ToString("N"))
        P = New Process
        P.StartInfo = New ProcessStartInfo("mono", """" & Path.Combine(目录, "lecture-server.exe") & """ """ & 数据 & """")
        P.StartInfo.UseShellExecute = False
        P.StartInfo.RedirectStandardOutput = True
        AddHandler P.OutputDataReceived, Sub(s, e)
                                             If e.Data IsNot Nothing Then SyncLock 请求 : 请求.Add(e.Data) : End SyncLock
                                         End Sub
        P.Start()
        P.BeginOutputReadLine()
        等待(Function() 请求.Count > 0)

        Amain.MyQj.MePath = 目录 & "\"
        Amain.MyQjF.文件目录 = Amain.MyQj.MePath & "res\"
        Amain.MyQjF.默认机构老师文件名 = Amain.MyQjF.文件目录 & "jgls.txt"
        Amain.MyQjF.隐形库文件名 = Amain.MyQjF.文件目录 & "yxk"
        Amain.MyQj.隐形库 = New SH.讲义库(Amain.MyQjF.隐形库文件名)
        Amain.MyQjF.JJ串 = New SH.讲义文字串类
        Amain.MyQjF.JJ棋 = New OBRONO.一个棋盘类
        Amain.MyQjF.JJ棋_ = New OBRONO.一个棋盘类
        Amain.MyQjF.JJ图 = New SH.讲义图片类
        Amain.默认参数初始化()
        Amain.MyQjF.胜利音效目录文件名 = Amain.MyQj.MePath & "GoChess\sound\win\sound"
        Amain.MyQjF.失败音效目录文件名 = Amain.MyQj.MePath & "GoChess\sound\lost\sound"
        Amain.MyQjF.胜利动画目录文件名 = Amain.MyQj.MePath & "Media\2deff\zcm_"
        Amain.MyQjF.失败动画目录文件名 = Amain.MyQj.MePath & "Media\2deff\JXNL_"
        Amain.MyQj.图片集P = New Yu.图片集(Amain.MyQjF.文件目录)
        Amain.MyQj.全局图P = New Point(1140, 950)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        P.Kill()
    End Sub

    Public Shared Sub 等待(ByVal 条件 As Func(Of Boolean), Optional ByVal 秒 As Integer = 30)
        Dim T As Date = Now.AddSeconds(秒)
        Do Until 条件() OrElse Now > T
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The requests the stand-in answered since N, as "code command slot".</summary>
    Public Shared Function 请求自(ByVal N As Integer) As List(Of String)
        SyncLock 请求
            Return 请求.Skip(N).ToList()
        End SyncLock
    End Function

    ''' <summary>Calls a handler or other member that the form keeps private.</summary>
    Public Shared Function 调用(ByVal O As Object, ByVal 名 As String, ParamArray 参数() As Object) As Object
        Return O.GetType().GetMethod(名, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(O, 参数)
    End Function
End Class


''' <summary>
''' While it lives, answers every message box with OK (counting them in 消息数), and runs 动作 on
''' each open window of type 窗体类型, then closes it: the way a test gets past a modal window.
''' </summary>
Public Class 应答器
    Implements IDisposable
    Public 消息数 As Integer
    Dim Tm As New Timer With {.Interval = 200}

    Public Sub New(Optional ByVal 窗体类型 As Type = Nothing, Optional ByVal 动作 As Action(Of Form) = Nothing)
        AddHandler Tm.Tick, Sub()
                                For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    If Not F.Visible Then Continue For
                                    If TypeOf F Is FormGetMsg Then
                                        消息数 += 1
                                        程序环境.调用(F, "PictureBox确定_Click", F, EventArgs.Empty)
                                    ElseIf 窗体类型 IsNot Nothing AndAlso 窗体类型.IsInstanceOfType(F) Then
                                        Tm.Stop()
                                        If 动作 IsNot Nothing Then 动作(F)
                                        F.Close()
                                        Tm.Start()
                                    End If
                                Next
                            End Sub
        Tm.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tm.Dispose()
    End Sub
End Class

<CollectionDefinition("程序")>
Public Class 程序集合
    Implements ICollectionFixture(Of 程序环境)
End Class
