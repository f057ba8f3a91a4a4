Namespace OBRONO
Public Class 棋盘GG_N路
    ''' <summary>
    ''' 1 is black, -1 white and 0 empty, at 1-based board points. Only 1 to N on each axis is the
    ''' board.
    ''' </summary>
    Public g(,) As Integer
    Private N As Integer
    Private Shared ReadOnly 邻X() As Integer = {1, -1, 0, 0}
    Private Shared ReadOnly 邻Y() As Integer = {0, 0, 1, -1}
    Sub New(ByVal G0(,) As Integer, ByVal Size As Integer)
        g = CType(G0.Clone, Integer(,))
        N = Size
    End Sub
    ''' <summary>
    ''' Plays HB at (Xi,Yi) on a copy and takes off the neighbouring opponent groups left without
    ''' a liberty. This board is not changed.
    ''' </summary>
    Function 返回下一子后的GG(ByVal Xi As Integer, ByVal Yi As Integer, ByVal HB As Integer, ByVal Size As Integer) As 棋盘GG_N路
        Dim T As New 棋盘GG_N路(g, Size)
        Dim K, Xk, Yk As Integer
        T.g(Xi, Yi) = HB
        For K = 0 To 3
            Xk = Xi + 邻X(K)
            Yk = Yi + 邻Y(K)
            If T.Is界内(Xk, Yk) AndAlso T.g(Xk, Yk) = -HB Then T.提无气串(Xk, Yk)
        Next
        Return T
    End Function
    Private Function Is界内(ByVal Xi As Integer, ByVal Yi As Integer) As Boolean
        Return Xi >= 1 And Xi <= N And Yi >= 1 And Yi <= N
    End Function
    ''' <summary>
    ''' Gathers the group at (Xi,Yi) and clears it unless one of its stones touches an empty point.
    ''' </summary>
    Private Sub 提无气串(ByVal Xi As Integer, ByVal Yi As Integer)
        Dim C As New 纯棋串
        Dim I, K, Xk, Yk As Integer
        Dim HB As Integer = g(Xi, Yi)
        C.添加(Xi, Yi)
        Do While I < C.Zs
            I += 1
            For K = 0 To 3
                Xk = C.X(I) + 邻X(K)
                Yk = C.Y(I) + 邻Y(K)
                If Is界内(Xk, Yk) Then
                    If g(Xk, Yk) = 0 Then Exit Sub
                    If g(Xk, Yk) = HB Then C.添加_No重复(Xk, Yk)
                End If
            Next
        Loop
        For I = 1 To C.Zs
            g(C.X(I), C.Y(I)) = 0
        Next
    End Sub
End Class
End Namespace
