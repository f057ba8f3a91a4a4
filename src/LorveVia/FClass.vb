' Path and file helpers built on plain string splitting and System.IO: name and extension
' extraction, existence and size checks, folder creation, listing a folder's file names into a
' Yu.串集, and an image-extension test that reuses Get扩展名.
Namespace LorveVia
Module FClass

    ''' <summary>
    ''' Returns the part after the last backslash, so "C:\a\b.txt" gives "b.txt"; a string without a
    ''' backslash comes back whole.
    ''' </summary>
    Function 全文件纯文件名(ByVal F As String) As String
        Dim A() As String = F.Split("\")
        Return A(UBound(A))
    End Function
    ''' <summary>
    ''' Keeps the text before the first dot, so "a.b.png" gives "a".
    ''' </summary>
    Function 去除扩展名(ByVal F As String) As String
        Dim A As String() = F.Split(".")
        Return A(0)
    End Function
    ''' <summary>
    ''' Returns the text after the last dot, so "a.b.png" gives "png". A name without a dot gives
    ''' the whole name.
    ''' </summary>
    Function Get扩展名(ByVal F As String) As String
        Dim A() As String = F.Split(".")
        Return A(UBound(A))
    End Function
    Function IsFileOk(ByVal F As String) As Boolean
        Return System.IO.File.Exists(F)
    End Function
    Function IsDirOk(ByVal F As String) As Boolean
        Return System.IO.Directory.Exists(F)
    End Function
    ''' <summary>
    ''' A missing file gives 0 instead of an error.
    ''' </summary>
    Function GetFileSize(ByVal F As String) As Single
        If IsFileOk(F) = False Then Return 0
        Return My.Computer.FileSystem.GetFileInfo(F).Length
    End Function
    Sub 创建文件夹(ByVal F As String)
        Dim yy As New System.IO.DirectoryInfo(F)
        If yy.Exists = False Then yy.Create()
    End Sub
    Function Get目录下所有文件(ByVal P As String) As Yu.串集
        Dim y As New IO.DirectoryInfo(P)
        Dim FF As IO.FileInfo
        Dim V As New Yu.串集
        ' Only bare file names from the folder's top level are added, not full paths.
        For Each FF In y.GetFiles()
            V.添加(FF.Name)
        Next
        Return V
    End Function
    ''' <summary>
    ''' Lower-casing first makes the test case-insensitive, so "PHOTO.JPG" counts.
    ''' </summary>
    Function Is图形文件(ByVal F As String) As Boolean
        Dim LsF As String = Get扩展名(F).ToLower
        If LsF = "jpg" Then Return True
        If LsF = "jpeg" Then Return True
        If LsF = "png" Then Return True
        If LsF = "bmp" Then Return True
        Return False
    End Function
End Module
End Namespace
