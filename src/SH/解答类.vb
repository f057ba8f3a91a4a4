Namespace SH
Public Class 死活解答类
    Public 解答(20) As 讲义输入.OBRONO.纯棋串
    Public Sub New()
        Dim I As Int32
        For I = 1 To 20
            解答(I) = New 讲义输入.OBRONO.纯棋串
        Next I
    End Sub
    Public Function 合并成一个大串() As 讲义输入.OBRONO.纯棋串
        Dim T As New 讲义输入.OBRONO.纯棋串
        Dim I As Int32
        Dim K As Int32
        For I = 1 To 20
            For K = 1 To 解答(I).Zs
                T.添加(解答(I).X(K), 解答(I).Y(K))
            Next K
        Next I
        Return T
    End Function
    Public Function 合并成一个大串_存盘用() As 讲义输入.OBRONO.纯棋串
        Dim T As New 讲义输入.OBRONO.纯棋串
        Dim I As Int32
        Dim K As Int32
        For I = 1 To 20
            ' The header's Y is 0 because 由大棋串初始化 reads back only its X, the count.
            T.添加(解答(I).Zs, 0)
            For K = 1 To 解答(I).Zs
                T.添加(解答(I).X(K), 解答(I).Y(K))
            Next K
        Next I
        Return T
    End Function
    Public Function Get存盘串() As String
        Return 合并成一个大串_存盘用.Get存盘串()
    End Function
    Public Sub 由大棋串初始化(ByVal C As 讲义输入.OBRONO.纯棋串)
        Dim I As Int32 = 0
        Dim H As Int32 = 0
        Dim L As Int32
        Dim K As Int32
        Do While (True)
            I = I + 1
            If I > C.Zs Then Exit Do
            L = C.X(I)
            H = H + 1
            解答(H) = New 讲义输入.OBRONO.纯棋串
            For K = I + 1 To I + L
                解答(H).添加(C.X(K), C.Y(K))
            Next K
            I = I + L
        Loop
    End Sub
    Public Function 匹配解答(ByVal str As 讲义输入.OBRONO.纯棋串) As Int32
        Dim L As Int32 = str.Zs
        Dim I As Int32
        For I = 1 To 20
            If 解答(I).Zs <> 0 Then
                ' An answer matches when str equals its first L moves, so a 5-move answer matches
                ' a 3-move str equal to its opening. Answers shorter than str fail on the count
                ' check, and an empty str matches the first non-empty answer. The lowest matching
                ' index wins, and 0 means none.
                If 解答(I).返回减手数棋串(L).isSame(str) Then
                    Return I
                End If
            End If
        Next I
        Return 0
    End Function
    Public Function Get最大号()
        Dim I As Int32
        For I = 1 To 20
            If 解答(I).Zs = 0 Then
                Return I - 1
            End If
        Next I
        Return 20
    End Function
End Class
''' <summary>
''' Keeps a set of correct points and a set of wrong-choice hint points.
''' </summary>
Public Class 选择解答类
    Public 正解 As New 讲义输入.OBRONO.纯棋串
    Public 误解提示 As New 讲义输入.OBRONO.纯棋串
    Public Function 合并成一个大串_存盘用() As 讲义输入.OBRONO.纯棋串
        Dim T As New 讲义输入.OBRONO.纯棋串
        Dim I As Int32
        ' One header holds both counts, so the packed form is (correct count, hint count), then
        ' the correct points, then the hints.
        T.添加(正解.Zs, 误解提示.Zs)
        For I = 1 To 正解.Zs
            T.添加(正解.X(I), 正解.Y(I))
        Next I
        For I = 1 To 误解提示.Zs
            T.添加(误解提示.X(I), 误解提示.Y(I))
        Next I
        Return T
    End Function
    Public Function Get存盘串() As String
        Return 合并成一个大串_存盘用.Get存盘串()
    End Function
    Public Sub 由大棋串初始化(ByVal C As 讲义输入.OBRONO.纯棋串)
        Dim L正解 As Int32 = C.X(1)
        Dim L误解 As Int32 = C.Y(1)
        Dim I As Int32
        ' The correct points sit at 2 to 1 plus their count, and the hints follow straight after.
        For I = 2 To 1 + L正解
            正解.添加(C.X(I), C.Y(I))
        Next I
        For I = 2 + L正解 To 1 + L正解 + L误解
            误解提示.添加(C.X(I), C.Y(I))
        Next I
    End Sub
    Public Function 匹配解答OK(ByVal str As 讲义输入.OBRONO.纯棋串) As Int32  '-1不属于，0有不对 1完全对
        Dim L As Int32 = str.Zs
        Dim I As Int32
        ' Order is ignored: with correct points A and B, str A gives 0, A then B or B then A gives
        ' 1, and A with C gives -1.
        For I = 1 To L
            If 正解.IsHave(str.X(I), str.Y(I)) = False Then
                Return -1
            End If
        Next I
        If L = 正解.Zs Then
            Return 1
        Else
            Return 0
        End If

    End Function
    Public Function Get正解误解串() As 讲义输入.OBRONO.纯棋串
        Get正解误解串 = 正解.Copy
        Get正解误解串.添加另一个棋串(误解提示)
    End Function
    Public Function is正解误解(ByVal Xi As Int32, ByVal Yi As Int32) As Boolean
        If 正解.IsHave(Xi, Yi) Then
            Return True
        End If
        If 误解提示.IsHave(Xi, Yi) Then
            Return True
        End If
        Return False
    End Function
End Class
End Namespace
