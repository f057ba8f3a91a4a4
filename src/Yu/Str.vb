Imports System.Runtime.CompilerServices
Namespace Yu
Module Str
    ''' <summary>
    ''' Puts the pieces of T between Chr(Code) into A(1..Zs), empty pieces kept. An empty T gives
    ''' Zs = 0. A grows when it is too small.
    ''' </summary>
    Public Sub 分割字符串(ByVal T As String, ByRef A() As String, ByRef Zs As Integer, ByVal Code As Integer)
        Zs = 0
        If Len(T) = 0 Then Exit Sub
        Dim B() As String = T.Split(ChrW(Code))
        If UBound(A) < B.Length Then ReDim Preserve A(B.Length)
        For Each S As String In B
            Zs = Zs + 1
            A(Zs) = S
        Next
    End Sub
    ''' <summary>
    ''' N with leading zeros to W digits: 4, 3 gives "004".
    ''' </summary>
    Public Function 数值转格式串(ByVal N As Integer, ByVal W As Integer) As String
        Return N.ToString.PadLeft(W, "0"c)
    End Function
    ''' <summary>
    ''' The width S takes on screen: a full-width character counts 2.
    ''' </summary>
    Public Function 返回字符串纯长度(ByVal S As String) As Integer
        Dim L As Integer = 0
        For I As Integer = 1 To Len(S)
            If AscW(Mid(S, I, 1)) > 255 Then L = L + 2 Else L = L + 1
        Next
        Return L
    End Function
    ''' <summary>
    ''' S with spaces after it up to width W. A wider S stays as it is.
    ''' </summary>
    <Extension()>
    Public Function 返回定长Str后加空格(ByVal S As String, ByVal W As Integer) As String
        Return S & Space(Math.Max(0, W - 返回字符串纯长度(S)))
    End Function
    ''' <summary>
    ''' S cut to width W, then padded with spaces to it.
    ''' </summary>
    <Extension()>
    Public Function 串定长(ByVal S As String, ByVal W As Integer) As String
        Dim T As String = ""
        For I As Integer = 1 To Len(S)
            If 返回字符串纯长度(T & Mid(S, I, 1)) > W Then Exit For
            T = T & Mid(S, I, 1)
        Next
        Return 返回定长Str后加空格(T, W)
    End Function
    ''' <summary>
    ''' S without control characters and the separators of the stored formats ($ ! # % ? ,).
    ''' </summary>
    Public Function 返回删除乱字符后的串(ByVal S As String) As String
        Dim T As String = ""
        For I As Integer = 1 To Len(S)
            Dim C As String = Mid(S, I, 1)
            If AscW(C) >= 32 And InStr("$!#%?,", C) = 0 Then T = T & C
        Next
        Return T
    End Function
    ''' <summary>
    ''' The pinyin initials of S. The first-level characters of GB2312 stand in pinyin order, and
    ''' 首字 holds the first character of each initial. Other characters stay as they are.
    ''' </summary>
    Public Function 汉字串转拼音(ByVal S As String) As String
        Const 首字 As String = "啊芭擦搭蛾发噶哈击喀垃妈拿哦啪期然撒塌挖昔压匝"
        Const 声母 As String = "ABCDEFGHJKLMNOPQRSTWXYZ"
        Dim GB As System.Text.Encoding = System.Text.Encoding.GetEncoding("gb2312")
        Dim T As String = ""
        For I As Integer = 1 To Len(S)
            Dim C As String = Mid(S, I, 1)
            Dim H As Integer = 0, 码 As Integer = GB码(GB, C)
            For J As Integer = 1 To Len(首字)
                If 码 >= GB码(GB, Mid(首字, J, 1)) Then H = J
            Next
            If AscW(C) > 255 And H > 0 And 码 < &HD7FA Then T = T & Mid(声母, H, 1) Else T = T & UCase(C)
        Next
        Return T
    End Function
    Private Function GB码(ByVal GB As System.Text.Encoding, ByVal C As String) As Integer
        Dim B() As Byte = GB.GetBytes(C)
        If B.Length < 2 Then Return 0
        Return B(0) * 256 + B(1)
    End Function
End Module
End Namespace
