Namespace OBRONO
Public Module 星位
    ''' <summary>
    ''' Fills xw and yw from index 1 with the star points and returns their count: the 3 by 3
    ''' grid on 4, 10 and 16 for 19 lines, the corners and centre for 13 and 9 lines, none for
    ''' other sizes.
    ''' </summary>
    Function 带回星位(ByVal xw() As Integer, ByVal yw() As Integer, ByVal Size As Integer) As Integer
        Dim A() As Integer
        Select Case Size
            Case 19
                A = {4, 10, 16}
            Case 13
                A = {4, 7, 10}
            Case 9
                A = {3, 5, 7}
            Case Else
                Return 0
        End Select
        Dim I, K, D As Integer
        For I = 0 To 2
            For K = 0 To 2
                If Size = 19 Or (I = 1) = (K = 1) Then
                    D += 1
                    xw(D) = A(K)
                    yw(D) = A(I)
                End If
            Next
        Next
        Return D
    End Function
End Module
End Namespace
