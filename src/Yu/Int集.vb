Namespace Yu
''' <summary>
''' Whole numbers at 1-based slots 1..Zs.
''' </summary>
Public Class Int集
    Public 数() As Integer
    Public Zs As Integer

    Sub 添加(ByVal N As Integer)
        Zs = Zs + 1
        ReDim Preserve 数(Zs)
        数(Zs) = N
    End Sub
End Class
End Namespace
