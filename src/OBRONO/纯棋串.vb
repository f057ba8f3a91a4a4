Namespace OBRONO
Public Class 纯棋串
    ''' <summary>
    ''' Points are 1-based board coordinates held at X(1..Zs), Y(1..Zs). Callers set Zs directly,
    ''' so entries past Zs may hold old points and are never read.
    ''' </summary>
    Public X(20), Y(20) As Integer
    Public Zs As Integer
    Sub 添加(ByVal Xi As Integer, ByVal Yi As Integer)
        Zs += 1
        If Zs > UBound(X) Then
            ReDim Preserve X(Zs * 2)
            ReDim Preserve Y(Zs * 2)
        End If
        X(Zs) = Xi
        Y(Zs) = Yi
    End Sub
    Sub 添加_No重复(ByVal Xi As Integer, ByVal Yi As Integer)
        If IsHave(Xi, Yi) = False Then 添加(Xi, Yi)
    End Sub
    Sub 添加另一个棋串(ByVal C As 纯棋串)
        Dim I As Integer
        For I = 1 To C.Zs
            添加(C.X(I), C.Y(I))
        Next
    End Sub
    Function IsHave(ByVal Xi As Integer, ByVal Yi As Integer) As Boolean
        Dim I As Integer
        For I = 1 To Zs
            If X(I) = Xi And Y(I) = Yi Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Removes every copy of the point and keeps the order of the rest.
    ''' </summary>
    Sub 删除(ByVal Xi As Integer, ByVal Yi As Integer)
        Dim I, K As Integer
        For I = 1 To Zs
            If X(I) <> Xi Or Y(I) <> Yi Then
                K += 1
                X(K) = X(I)
                Y(K) = Y(I)
            End If
        Next
        Zs = K
    End Sub
    Function Copy() As 纯棋串
        Copy = New 纯棋串
        Copy.添加另一个棋串(Me)
    End Function
    ''' <summary>
    ''' Same points in the same order.
    ''' </summary>
    Function isSame(ByVal C As 纯棋串) As Boolean
        Dim I As Integer
        If C.Zs <> Zs Then Return False
        For I = 1 To Zs
            If C.X(I) <> X(I) Or C.Y(I) <> Y(I) Then Return False
        Next
        Return True
    End Function
    ''' <summary>
    ''' The first N points, or all of them when there are fewer.
    ''' </summary>
    Function 返回减手数棋串(ByVal N As Integer) As 纯棋串
        Dim T As New 纯棋串
        Dim I As Integer
        For I = 1 To Math.Min(N, Zs)
            T.添加(X(I), Y(I))
        Next
        Return T
    End Function
    ''' <summary>
    ''' The largest X or Y, 0 when empty.
    ''' </summary>
    Function Get最大Size() As Integer
        Dim I, D As Integer
        For I = 1 To Zs
            If X(I) > D Then D = X(I)
            If Y(I) > D Then D = Y(I)
        Next
        Return D
    End Function
    Sub 左移()
        Dim I As Integer
        For I = 1 To Zs
            X(I) -= 1
        Next
    End Sub
    Sub 右移()
        Dim I As Integer
        For I = 1 To Zs
            X(I) += 1
        Next
    End Sub
    Sub 上移()
        Dim I As Integer
        For I = 1 To Zs
            Y(I) -= 1
        Next
    End Sub
    Sub 下移()
        Dim I As Integer
        For I = 1 To Zs
            Y(I) += 1
        Next
    End Sub
    ''' <summary>
    ''' Mode 2 mirrors left to right, (x,y) to (Size+1-x,y). Mode 3 turns the board 90 degrees
    ''' clockwise, (x,y) to (Size+1-y,x). Other modes change nothing.
    ''' </summary>
    Sub 旋转(ByVal Mode As Integer, ByVal Size As Integer)
        Dim I, T As Integer
        For I = 1 To Zs
            Select Case Mode
                Case 2
                    X(I) = Size + 1 - X(I)
                Case 3
                    T = X(I)
                    X(I) = Size + 1 - Y(I)
                    Y(I) = T
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Drops the points outside 1 to 19 on either axis.
    ''' </summary>
    Sub 清除不合格数据()
        Dim I, K As Integer
        For I = 1 To Zs
            If X(I) >= 1 And X(I) <= 19 And Y(I) >= 1 And Y(I) <= 19 Then
                K += 1
                X(K) = X(I)
                Y(K) = Y(I)
            End If
        Next
        Zs = K
    End Sub
    ''' <summary>
    ''' Two characters a point, ChrW(X + 80) and ChrW(Y + 80). Values of 0 and up stay at or above
    ''' "P", so none of the separators $ ! # % or Chr(30) can appear.
    ''' </summary>
    Function Get存盘串() As String
        Dim S As New System.Text.StringBuilder
        Dim I As Integer
        For I = 1 To Zs
            S.Append(ChrW(X(I) + 80)).Append(ChrW(Y(I) + 80))
        Next
        Return S.ToString
    End Function
    Sub 由存盘串初始化(ByVal S As String)
        Dim I As Integer
        Zs = 0
        For I = 1 To Len(S) - 1 Step 2
            添加(AscW(Mid(S, I, 1)) - 80, AscW(Mid(S, I + 1, 1)) - 80)
        Next
    End Sub
End Class
End Namespace
