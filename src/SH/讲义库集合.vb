Imports 讲义输入.Yu.Str
Imports 讲义输入.NetNet

Namespace SH
Public Class 讲义库集合
    Public is修改过 As Boolean
    Public 机构代码 As String
    Public 文件名 As String
    ''' <summary>
    ''' One-based array of items, each a 串集; the valid entries are 1..Z总数.
    ''' </summary>
    Public 题J(200) As Yu.串集
    Public Z总数 As Integer
    Public 标题 As String
    Public 说明 As String
    Public 机构 As String
    Public 老师 As String
    Public Sub New()
        机构代码 = "9999999999"
        文件名 = Amain.MyQjF.文件目录 & "MyT.Jyt"
        Init()
        is修改过 = False
    End Sub
    Public Sub New(ByVal F As String, ByVal FF As String)
        文件名 = F
        机构代码 = FF
        Init()
        is修改过 = False
    End Sub
    Private Sub Init()
        If LorveVia.FClass.IsFileOk(Amain.MyQjF.默认机构老师文件名) Then
            FileOpen(1, Amain.MyQjF.默认机构老师文件名, OpenMode.Input)
            机构 = LineInput(1)
            老师 = LineInput(1)
            FileClose(1)
        Else
            机构 = "示例机构"
            老师 = "示例老师"
            FileOpen(1, Amain.MyQjF.默认机构老师文件名, OpenMode.Output)
            PrintLine(1, 机构)
            PrintLine(1, 老师)
            FileClose(1)
        End If
        标题 = "无"
        说明 = "无"
        读入()
    End Sub
    Private Sub 读入()
        ' A missing file, or one under 10 bytes, is replaced by a fresh save of the current header
        ' with no items.
        If LorveVia.FClass.IsFileOk(文件名) = False Or LorveVia.FClass.GetFileSize(文件名) < 10 Then 存盘() : Exit Sub
        Dim F As String = 文件名
        FileOpen(1, F, OpenMode.Input)
        Dim S As String = "" : Z总数 = 0
        标题 = LineInput(1)
        说明 = LineInput(1)
        机构 = LineInput(1)
        老师 = LineInput(1)
        ' After the four header lines, the file is a sequence of blocks: a count line read with
        ' Val, then that many lines forming one item. 存盘 writes the same layout.
        Do While EOF(1) = False
            S = LineInput(1)
            Dim H As Integer = Val(S)
            Z总数 = Z总数 + 1
            题J(Z总数) = New Yu.串集
            For I As Integer = 1 To H
                If EOF(1) Then Stop
                S = LineInput(1)
                题J(Z总数).添加(S)
            Next I
        Loop
        FileClose(1)
        is修改过 = False
    End Sub
    Public Function 申请总数() As Integer
        申请总数 = Val(NetHTTP.请求("JY1" & 机构代码 & "004" & Yu.Str.数值转格式串(0, 3) & "|"))
    End Function
    Public Function 申请目录() As String
        Dim s1 As String = NetHTTP.请求("JY1" & 机构代码 & "003" & Yu.Str.数值转格式串(0, 3) & "|")
        ' Also saves the raw response to aa1.txt under MePath, overwriting that file on each call.
        FileOpen(1, Amain.MyQj.MePath & "aa1.txt", OpenMode.Output)
        Print(1, s1)
        FileClose(1)
        Return s1
    End Function
    ''' <summary>
    ''' H is untyped, so it arrives as an Object and is converted when indexing; an item with fewer
    ''' than 10 strings counts as empty.
    ''' </summary>
    Public Function is空(ByVal H) As Boolean
        If 题J(H).串zs < 10 Then
            is空 = True
        Else
            is空 = False
        End If
    End Function
    Public Function 申请下载(ByVal H As Integer) As String
        申请下载 = NetHTTP.请求("JY1" & 机构代码 & "002" & Yu.Str.数值转格式串(H, 3) & "|")
    End Function
    Public Function 申请上传(ByVal H As Integer) As String
        申请上传 = NetHTTP.请求("JY1" & 机构代码 & "001" & Yu.Str.数值转格式串(H, 3) & "|" & 题J(H).Meto大串)
    End Function
    Public Function 申请删除(ByVal H As Integer) As String
        申请删除 = NetHTTP.请求("JY1" & 机构代码 & "005" & Yu.Str.数值转格式串(H, 3) & "|")
    End Function
    Public Sub 存盘()
        Dim F As String = 文件名
        FileOpen(1, F, OpenMode.Output)
        PrintLine(1, 标题)
        PrintLine(1, 说明)
        PrintLine(1, 机构)
        PrintLine(1, 老师)
        For I As Integer = 1 To Z总数
            PrintLine(1, 题J(I).串zs.ToString)
            For I2 As Integer = 1 To 题J(I).串zs
                PrintLine(1, 题J(I).GetStr(I2))
            Next I2
        Next I
        FileClose(1)
        is修改过 = False
    End Sub
    Public Function Get提示串(ByVal H As Integer, ByVal ZZZ As Integer) As String
        Return 题J(H).GetStr(1).串定长(ZZZ - 4) + 题J(H).GetStr(2).串定长(ZZZ + 4) + 返回定长Str后加空格(题J(H).GetStr(4), 8)
    End Function
    Public Sub 删除一题(ByVal H As Integer)
        Dim T1 As New 讲义库集合
        Dim T2 As New Yu.串集
        ' The temporary's constructor loads its default file, so its count is cleared before use.
        T1.Z总数 = 0
        For I As Integer = 1 To Z总数
            If I <> H Then
                题J(I).复制(T2)
                T1.添加(T2)
            End If
        Next I
        Z总数 = 0
        For I As Integer = 1 To T1.Z总数
            T1.题J(I).复制(T2)
            添加(T2)
        Next I
        is修改过 = True
    End Sub
    Public Sub 插入库(ByVal J As Yu.串集, ByVal H As Integer)
        ' An H past the end appends; otherwise J goes before item H. This routine sets is修改过 only
        ' through 添加.
        If H > Z总数 Then
            添加(J)
            Exit Sub
        End If
        Dim T1 As New 讲义库集合
        Dim T2 As New Yu.串集
        T1.Z总数 = 0
        For I As Integer = 1 To Z总数
            If I = H Then
                T1.添加(J)
            End If
            题J(I).复制(T2)
            T1.添加(T2)
        Next I
        Z总数 = 0
        For I As Integer = 1 To T1.Z总数
            T1.题J(I).复制(T2)
            添加(T2)
        Next I
    End Sub
    Public Sub 添加(ByVal F As String)
        Dim T1 As New Yu.串集
        ' Parses the single-string form with 大串toMe, then stores a copy as a new item.
        T1.大串toMe(F)
        添加(T1)
    End Sub
    Public Sub 添加(ByVal J As Yu.串集)
        Z总数 = Z总数 + 1
        题J(Z总数) = New Yu.串集
        J.复制(题J(Z总数))
        is修改过 = True
    End Sub
End Class
End Namespace
