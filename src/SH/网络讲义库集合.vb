Imports 讲义输入.Yu
Imports 讲义输入.NetNet
Imports 讲义输入.Yu.Str

Namespace SH
''' <summary>
''' Each request is built as "JY1", then 机构代码, a three-digit operation code, a three-digit index
''' from 数值转格式串 and "|", with any payload after it, and is sent through NetNet.NetHTTP.请求. The
''' operation codes used are 001 for upload and add, 002 for download, 003 for the catalogue, 004
''' for the count and 005 for delete.
''' </summary>
Public Class 网络讲义库集合
    Public 机构代码 As String
    Public Sub New()
        机构代码 = "9999999999"
    End Sub
    Public Sub New(ByVal F As String)
        机构代码 = F
    End Sub
    Public Function 申请总数() As Int32
        Dim str As String = "JY1" & 机构代码 & 数值转格式串(4, 3) & 数值转格式串(0, 3) & "|"
        str = "JY1" & 机构代码 & "004" & 数值转格式串(0, 3) & "|"
        Dim T As String = NetNet.NetHTTP.请求(str)
        ' Val turns a non-numeric reply into 0, so a failed count request reads as an empty
        ' library.
        Return Val(T)
    End Function
    Public Function 申请目录() As String
        Return NetNet.NetHTTP.请求("JY1" & 机构代码 & "003" & 数值转格式串(0, 3) & "|")
    End Function
    Public Function 返回目录串集(ByVal L As Int32) As 讲义输入.Yu.串集
        Dim s As String = 申请目录()
        Return 分解目录串(s, L)
    End Function
    ''' <summary>
    ''' Entries are split on character 63 ('?'). The first three characters of each entry give its
    ''' slot, so entries are placed by that number and not by the order of the reply. Slots outside
    ''' 0 to 500 are dropped. The result holds slots 1 to the smaller of the server count and 500,
    ''' and a slot the reply never filled is added as Nothing. A call to CInt throws if an entry
    ''' does not start with digits.
    ''' </summary>
    Private Function 分解目录串(ByVal F As String, ByVal L As Int32) As 讲义输入.Yu.串集
        分解目录串 = New 讲义输入.Yu.串集
        Dim ls(500) As String
        Dim ZS As Int32
        讲义输入.Yu.Str.分割字符串(F, ls, ZS, 63)
        Dim Has(500) As String
        Dim H As Int32
        For H = 1 To ZS
            Dim I As Int32 = CInt(Mid(ls(H), 1, 3))
            If I >= 0 AndAlso I <= UBound(Has) Then
                Has(I) = 目录串TO串(ls(H), L)
            End If
        Next H
        Dim HH As Int32
        For HH = 1 To Math.Min(申请总数(), UBound(Has))
            分解目录串.添加(Has(HH))
        Next HH
    End Function

    ''' <summary>
    ''' The entry is split on character 44 (','). Fields 2 and 3 are passed widths of L-4 and L+4,
    ''' and field 4 gets width 8 with trailing spaces. For example, L = 20 gives widths 16, 24 and
    ''' 8.
    ''' </summary>
    Private Function 目录串TO串(ByVal F As String, ByVal L As Int32) As String
        Dim Len1 As Int32 = L
        Dim ls(500) As String
        Dim ZS As Int32
        讲义输入.Yu.Str.分割字符串(F, ls, ZS, 44)
        目录串TO串 = 串定长(ls(2), Len1 - 4) & 串定长(ls(3), Len1 + 4) & 返回定长Str后加空格(ls(4), 8)
    End Function
    ''' <summary>
    ''' Downloads come from Amain.MyQj.当前库集_, not from this instance. Indexes run from Ks through
    ''' that library's count, so a Ks above the count adds nothing.
    ''' </summary>
    Public Sub 全库下载(ByVal Jyk As 讲义库集合, ByVal Ks As Int32)
        Dim TT As String
        Dim J As Int32
        Dim ZZ As Int32 = Amain.MyQj.当前库集_.申请总数
        For J = Ks To ZZ
            TT = Amain.MyQj.当前库集_.申请下载(J)
            Jyk.添加(TT)
        Next J
    End Sub
    Public Sub 全库上传(ByVal Jyk As 讲义库集合, ByVal Start As Int32)
        Dim TT As String
        Dim I As Int32
        Dim ZS As Int32 = Jyk.Z总数
        For I = 1 To ZS
            Do
                TT = 申请上传(Start + I - 1, Jyk.题J(I).Meto大串)
            Loop Until TT = "OKOK" Or TT = "error"
        Next I
        讲义输入.Yu.YuClass.GetMsg("okok", 0)
    End Sub
    Public Function 申请下载(ByVal H As Int32) As String
        申请下载 = "JY1" & 机构代码 & "002" & 数值转格式串(H, 3) & "|"
        申请下载 = NetNet.NetHTTP.请求(申请下载)
    End Function
    Public Function 申请上传(ByVal H As Int32, ByVal S As String) As String
        申请上传 = "JY1" & 机构代码 & "001" & 数值转格式串(H, 3) & "|" & S
        申请上传 = NetNet.NetHTTP.请求(申请上传)
    End Function
    Public Function 申请添加() As String
        ' Adding appends a new empty 讲义库 at the count plus one, and the count is fetched by its
        ' own request first.
        Dim I As Int32 = 申请总数()
        Dim JJ As New 讲义库
        Dim T As String
        T = JJ.MeTo串集.Meto大串
        申请添加 = "JY1" & 机构代码 & "001" & 数值转格式串(I + 1, 3) & "|" & T
        申请添加 = NetNet.NetHTTP.请求(申请添加)
    End Function
    Public Function 申请删除(ByVal H As Int32) As String
        申请删除 = "JY1" & 机构代码 & "005" & 数值转格式串(H, 3) & "|"
        申请删除 = NetNet.NetHTTP.请求(申请删除)
    End Function

End Class

End Namespace
