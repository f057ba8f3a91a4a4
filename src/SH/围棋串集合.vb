Namespace SH
''' <summary>
''' Holds point lists at indexes 1 to 20, each paired with an M value that starts at 1.
''' </summary>
Public Class 围棋串集合
    Public 棋串(20) As 讲义输入.OBRONO.纯棋串
    Public M(20) As Int32
    Public Sub New()
        Dim I As Int32
        For I = 1 To 20
            棋串(I) = New 讲义输入.OBRONO.纯棋串
            M(I) = 1
        Next I
    End Sub
    Public Function Get存盘串() As 讲义输入.OBRONO.纯棋串
        Dim T As New 讲义输入.OBRONO.纯棋串
        Dim I As Int32
        Dim K As Int32
        For I = 1 To 20
            ' Each list becomes a header point (count, M) followed by its points, so 2 points with
            ' M of 1 give (2,1) and then those 2 points; empty lists still write a header.
            T.添加(棋串(I).Zs, M(I))
            For K = 1 To 棋串(I).Zs
                T.添加(棋串(I).X(K), 棋串(I).Y(K))
            Next K
        Next I
        Return T
    End Function
    Public Sub 由存盘串初始化(ByVal C As 讲义输入.OBRONO.纯棋串)
        Dim I As Int32 = 0
        Dim H As Int32 = 0
        Dim L As Int32
        Dim K As Int32
        Do While (True)
            I = I + 1
            If I > C.Zs Then Exit Do
            L = C.X(I)
            H = H + 1
            M(H) = C.Y(I)
            棋串(H) = New 讲义输入.OBRONO.纯棋串
            For K = I + 1 To I + L
                棋串(H).添加(C.X(K), C.Y(K))
            Next K
            I = I + L
        Loop
    End Sub
    Public Function Get最大号()
        Dim I As Int32
        For I = 1 To 20
            ' Counts only the leading run of non-empty lists, so lists 1 to 3 filled and list 4
            ' empty give 3.
            If 棋串(I).Zs = 0 Then
                Return I - 1
            End If
        Next I
        Return 20
    End Function
End Class
End Namespace
