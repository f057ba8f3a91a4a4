' Holds bitmaps in a 1-based array of up to 300 entries, with 图片Zs as the count. The folder
' constructor loads images named by consecutive numbers 1, 2, 3 and so on, stopping at the first
' missing number; 添加图片 appends a bitmap from any file and saves a copy named after its new
' position.
Imports System.Drawing.Imaging
Namespace Yu
Public Class 图片集
    Public 图片(300) As System.Drawing.Bitmap
    Public 图片Zs As Integer
    Public ZZ As Integer

    Sub New()
    End Sub
    ''' <summary>
    ''' Names come from folder F, but each bitmap is opened from Amain.MyQjF.文件目录 joined with that
    ''' name, with backslashes turned into forward slashes.
    ''' </summary>
    Sub New(ByVal F As String)
        Dim Is全文件名 = LorveVia.FClass.Get目录下所有文件(F)
        Dim S图片 As New Yu.串集
        Dim LsN, JJ As Integer
        LsN = 0
        Do
            LsN = LsN + 1
            JJ = 查找文件编号H(Is全文件名, LsN)
            If JJ <= 0 Then Exit Do
            S图片.添加(Is全文件名.GetStr(JJ))
        Loop
        图片Zs = 0
        For LsN = 1 To S图片.串zs
            图片Zs = 图片Zs + 1
            图片(图片Zs) = New Bitmap((Amain.MyQjF.文件目录 & S图片.GetStr(LsN)).Replace("\", "/"))
        Next
        ZZ = 1
    End Sub
    Sub 添加图片(ByVal F As String)
        图片Zs = 图片Zs + 1
        图片(图片Zs) = New Bitmap(F)
        Select Case Get图格式(F)
            Case 1
                图片(图片Zs).Save((Amain.MyQjF.文件目录 & 图片Zs.ToString & ".png").Replace("\", "/"), ImageFormat.Png)
            Case 2
                图片(图片Zs).Save((Amain.MyQjF.文件目录 & 图片Zs.ToString & ".bmp").Replace("\", "/"), ImageFormat.Bmp)
            Case 3
                图片(图片Zs).Save((Amain.MyQjF.文件目录 & 图片Zs.ToString & ".Jpeg").Replace("\", "/"), ImageFormat.Bmp)
            Case Else
                图片(图片Zs).Save((Amain.MyQjF.文件目录 & 图片Zs.ToString & ".jpg").Replace("\", "/"), ImageFormat.Jpeg)
        End Select
    End Sub

    Private Function Get图格式(ByVal F As String) As Integer
        Dim Ls As String
        Ls = LorveVia.FClass.Get扩展名(F)
        If Ls.ToLower = "png" Then
            Get图格式 = 1
        ElseIf Ls.ToLower = "bmp" Then
            Get图格式 = 2
        ElseIf Ls.ToLower = "Jpeg" Then
            Get图格式 = 3
        Else
            Get图格式 = 4
        End If
    End Function
    ''' <summary>
    ''' Val reads the leading number of a name, so "3.png" matches X=3; the first such name with an
    ''' image extension wins, and 0 means none.
    ''' </summary>
    Private Function 查找文件编号H(ByVal C As Yu.串集, ByVal X As Integer) As Integer
        Dim I As Integer
        For I = 1 To C.串zs
            If Val(C.GetStr(I)) = X Then
                If LorveVia.FClass.Is图形文件(C.GetStr(I)) = True Then Return I
            End If
        Next
        Return 0
    End Function
End Class
End Namespace
