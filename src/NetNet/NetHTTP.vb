Namespace NetNet
Module NetHTTP
    ''' <summary>
    ''' Sends S to the lecture server (My.Settings.讲义服务器) as the UTF-8 body of a POST and
    ''' returns the answer. A server that can't be reached gives "error".
    ''' </summary>
    Public Function 请求(ByVal S As String) As String
        Try
            Using W As New System.Net.WebClient
                W.Encoding = System.Text.Encoding.UTF8
                Return W.UploadString(My.Settings.讲义服务器, S)
            End Using
        Catch ex As System.Net.WebException
            Return "error"
        End Try
    End Function
End Module
End Namespace
