Namespace Yu
Public Class 随机数
    Dim R As New Random
    ''' <summary>
    ''' A random whole number from 1 to N.
    ''' </summary>
    Function 返回一个随机数(ByVal N As Integer) As Integer
        Return R.Next(1, N + 1)
    End Function
End Class
End Namespace
