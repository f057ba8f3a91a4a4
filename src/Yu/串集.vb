' A growable 1-based list of strings, where every add or delete resizes the array with Preserve
' and lookups return 0 for "not found". Items can be saved to and loaded from a file one per line,
' or joined into one string with character code 30 and split back. Get排序_H gives a sorted order of
' positions without moving the items.
Namespace Yu
Public Class 串集
    ''' <summary>
    ''' Items live at 1 to 串zs; slot 0 is unused and the upper bound is kept at 串zs + 1.
    ''' </summary>
    Dim 串组() As String
    Public 串zs As Integer

    Sub New()
    End Sub
    Sub New(ByVal S As Integer)
        ReDim Preserve 串组(S + 1)
    End Sub

    Sub 添加(ByVal S As String)
        串zs = 串zs + 1
        ReDim Preserve 串组(串zs + 1)
        串组(串zs) = S
    End Sub

    Function 添加No重复(ByVal S As String) As Boolean
        Dim T As Integer
        T = IsHave(S)
        If T > 0 Then Return False

        添加(S)
        Return True
    End Function

    ''' <summary>
    ''' Empty text is refused with 0; otherwise the result is the existing position or the newly
    ''' appended one.
    ''' </summary>
    Function 添加No重复并返回H(ByVal S As String) As Integer
        Dim T As Integer
        If S = "" Then Return 0
        T = IsHave(S)
        If T > 0 Then Return T

        添加(S)
        Return 串zs
    End Function

    ''' <summary>
    ''' Copies every item except position H into a temporary array and writes them back in order, so
    ''' later items shift down by one; an H outside 1 to 串zs removes nothing.
    ''' </summary>
    Sub 删除(ByVal H As Integer)
        Dim Is新顺序位(串zs) As String
        Dim I, II As Integer
        II = 0
        For I = 1 To 串zs
            If I <> H Then
                II = II + 1
                Is新顺序位(II) = 串组(I)
            End If
        Next I

        串zs = 0
        For I = 1 To II
            串组(I) = Is新顺序位(I)
        Next
        串zs = II
        ReDim Preserve 串组(串zs + 1)
    End Sub

    ''' <summary>
    ''' Out-of-range positions, including 0, give an empty string rather than an error.
    ''' </summary>
    Function GetStr(ByVal H As Integer) As String
        If H > 串zs Then Return ""
        If H <= 0 Then Return ""

        GetStr = 串组(H)
    End Function

    Sub PutStr(ByVal H As Integer, ByVal S As String)
        串组(H) = S
    End Sub
    ''' <summary>
    ''' Key per item comes from the first three letters of its upper-cased Str.汉字串转拼音 result:
    ''' (c1-65)*700 + (c2-65)*26 + (c3-65), so "ABC" scores 28 and "BA" 700. Each outer pass picks
    ''' the smallest key among unpicked items, marks it -1 in Idx and appends its position; strict
    ''' &lt; keeps ties in original order.
    ''' </summary>
    Function Get排序_H() As Int集
        Dim V As New Int集
        Dim lsbb() As String
        Dim Idx() As Integer
        Dim LsA As Long
        Dim Ls2 As String
        Dim I, J, II, MinH As Integer

        If 串zs = 0 Then Return V
        ReDim lsbb(串zs)
        For I = 1 To 串zs
            lsbb(I) = Str.汉字串转拼音(串组(I))
        Next
        ReDim Idx(串zs)
        ' 100000 exceeds any key built from letters A to Z, so any unpicked item can become the
        ' pass's minimum.
        LsA = 100000
        For I = 1 To 串zs
            For J = 1 To 串zs
                If Idx(J) <> -1 Then
                    Ls2 = UCase(lsbb(J))
                    II = 0
                    Select Case Len(Ls2)
                        Case 1
                            II = (Asc(Mid(Ls2, 1)) - 65) * 700
                        Case 2
                            II = (Asc(Mid(Ls2, 1, 1)) - 65) * 700 + (Asc(Mid(Ls2, 2, 1)) - 65) * 26
                        Case Is > 2
                            II = (Asc(Mid(Ls2, 1, 1)) - 65) * 700 + (Asc(Mid(Ls2, 2, 1)) - 65) * 26 + Asc(Mid(Ls2, 3, 1)) - 65
                    End Select
                    If II < LsA Then MinH = J : LsA = II
                End If
            Next J
            Idx(MinH) = -1
            LsA = 100000
            V.添加(MinH)
        Next
        Return V
    End Function

    ''' <summary>
    ''' Clears the list first, so a missing file leaves it empty; each line becomes one item, the
    ''' format 存盘 writes.
    ''' </summary>
    Sub 读入文件初始化(ByVal F As String)
        串zs = 0
        If LorveVia.FClass.IsFileOk(F) = False Then Exit Sub
        Dim Ls As String = ""
        Dim PP As Integer
        PP = FreeFile()
        FileOpen(PP, F, OpenMode.Input)
        Do Until EOF(PP)
            Ls = LineInput(PP)
            添加(Ls)
        Loop
        FileClose(PP)
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive comparison; first match wins.
    ''' </summary>
    Function IsHave(ByVal S As String) As Integer
        Dim I As Integer
        For I = 1 To 串zs
            If 串组(I) = S Then Return I
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Matches the first item that contains S or lies inside S; Or evaluates both tests.
    ''' </summary>
    Function IsHave相似版(ByVal S As String) As Integer
        Dim I As Integer
        For I = 1 To 串zs
            If 串组(I).IndexOf(S) > -1 Or S.IndexOf(串组(I)) > -1 Then Return I
        Next
        Return 0
    End Function

    Sub 复制(ByVal BB As Yu.串集)
        Dim I As Integer
        ' The target's count is reset first, so its old items are replaced, not extended.
        BB.串zs = 0
        For I = 1 To 串zs
            BB.添加(串组(I))
        Next
    End Sub

    Sub 存盘(ByVal F As String)
        ' Fixed file number 1 in Output mode overwrites any existing file; each item is followed
        ' by CRLF.
        FileOpen(1, F, OpenMode.Output)
        For I = 1 To 串zs
            Print(1, 串组(I) & vbCrLf)
        Next
        FileClose(1)
    End Sub
    ''' <summary>
    ''' An empty list gives an empty string; 大串toMe splits on the same code 30.
    ''' </summary>
    Function Meto大串() As String
        Dim Ls As String = ""
        For I = 1 To 串zs
            If I <> 1 Then
                Ls = Ls & Chr(30) & 串组(I)
            Else
                Ls = 串组(I)
            End If
        Next
        Return Ls
    End Function
    Sub 大串toMe(ByVal F As String)
        Dim A(50) As String
        Dim SS As Integer
        Str.分割字符串(F, A, SS, 30)
        串zs = 0
        For I = 1 To SS
            添加(A(I))
        Next
    End Sub
End Class
End Namespace
