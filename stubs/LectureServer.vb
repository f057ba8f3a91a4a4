' Stand-in for the lecture server that the program talks to through NetNet.NetHTTP.请求: the real
' server can't be had. It keeps the lectures of each 10-character collection code in numbered slots,
' one file a slot under the data folder (first argument, default "data"), and answers the commands
' of a request "JY1" + code + command + slot + "|" + payload posted as UTF-8 to the address of the
' second argument (default http://127.0.0.1:8741/). Each request it answers is printed as a line
' "code command slot".
Imports System.IO
Imports System.Net
Imports System.Text

Module LectureServer
    Dim 数据目录 As String

    Sub Main(ByVal args() As String)
        数据目录 = If(args.Length > 0, args(0), "data")
        Dim 地址 As String = If(args.Length > 1, args(1), "http://127.0.0.1:8741/")
        Dim L As New HttpListener
        L.Prefixes.Add(地址)
        L.Start()
        Console.WriteLine("listening " & 地址)
        Do
            Dim C As HttpListenerContext = L.GetContext()
            Dim S As String
            Using R As New StreamReader(C.Request.InputStream, Encoding.UTF8)
                S = R.ReadToEnd()
            End Using
            Dim B() As Byte = Encoding.UTF8.GetBytes(回答(S))
            C.Response.ContentType = "text/plain; charset=utf-8"
            C.Response.OutputStream.Write(B, 0, B.Length)
            C.Response.Close()
        Loop
    End Sub

    Function 回答(ByVal S As String) As String
        Dim K As Integer = S.IndexOf("|")
        If Not S.StartsWith("JY1") Or K <> 19 Then Return "error"
        Dim 代码 As String = S.Substring(3, 10), 命令 As String = S.Substring(13, 3)
        Dim 槽 As Integer
        If Not Integer.TryParse(S.Substring(16, 3), 槽) Then Return "error"
        Console.WriteLine(代码 & " " & 命令 & " " & 槽.ToString("000"))
        Dim 目录 As String = Path.Combine(数据目录, 代码)
        Dim 文件 As String = Path.Combine(目录, 槽.ToString("000") & ".txt")
        Select Case 命令
            Case "001"
                Directory.CreateDirectory(目录)
                File.WriteAllText(文件, S.Substring(20), Encoding.UTF8)
                Return "OKOK"
            Case "002"
                Return If(File.Exists(文件), File.ReadAllText(文件, Encoding.UTF8), "")
            Case "003"
                Dim 项 As New List(Of String)
                For Each H As Integer In 槽号(目录)
                    Dim F() As String = (File.ReadAllText(Path.Combine(目录, H.ToString("000") & ".txt"), Encoding.UTF8) & New String(ChrW(30), 4)).Split(ChrW(30))
                    项.Add(H.ToString("000") & "," & F(0) & "," & F(1) & "," & F(3))
                Next
                Return String.Join("?", 项)
            Case "004"
                Return 槽号(目录).Count.ToString
            Case "005"
                If Not File.Exists(文件) Then Return "error"
                File.Delete(文件)
                Return "OKOK"
        End Select
        Return "error"
    End Function

    Function 槽号(ByVal 目录 As String) As List(Of Integer)
        槽号 = New List(Of Integer)
        If Not Directory.Exists(目录) Then Exit Function
        For Each F As String In Directory.GetFiles(目录, "*.txt")
            槽号.Add(CInt(Path.GetFileNameWithoutExtension(F)))
        Next
        槽号.Sort()
    End Function
End Module
