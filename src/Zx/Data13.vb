' Packs board data into unsigned 64-bit integers and unpacks it by mixed-radix arithmetic, where
' each step A + B * M is undone with Mod M and \ M. ULong14 holds fourteen base-20 digits,
' Ulong棋子40 holds forty cells of 0, 1 or 2 as one base-3 number, and BD13 splits a 13 by 13 board,
' less one corner, into four Ulong棋子40 values. 棋盘数据压缩 supplies the signed/unsigned conversions
' that let packed values travel as Long, and the swap between cell codes -1 and 2.
Namespace Zx
''' <summary>
''' Fourteen values, each 0 to 19, packed as a 14-digit base-20 number in IntS.
''' </summary>
Public Class ULong14
    Public IntS As ULong
    Sub New()
        IntS = 0
    End Sub
    Sub New(ByVal A As ULong)
        IntS = A
    End Sub
    ''' <summary>
    ''' Digits xy19(1..7) form the low group and xy19(8..14) the high group, joined as low + high *
    ''' 1280000000, which is 20^7; only values in 0 to 19 come back unchanged from 带回数组14.
    ''' </summary>
    Sub New(ByVal xy19() As Integer)
        Dim LsA(7), Ls2(7) As Integer
        Dim LsAA As ULong = 压缩7To1(xy19(1), xy19(2), xy19(3), xy19(4), xy19(5), xy19(6), xy19(7))
        Dim Ls2A As ULong = 压缩7To1(xy19(8), xy19(9), xy19(10), xy19(11), xy19(12), xy19(13), xy19(14))
        IntS = Get压缩2(LsAA, Ls2A, 1280000000)
    End Sub
    ''' <summary>
    ''' Splits IntS at 20^7 and unpacks each half into XY(1..7) and XY(8..14), so XY needs index 14.
    ''' </summary>
    Sub 带回数组14(ByVal XY() As Integer)
        Dim iii As ULong = 解压X(IntS, 1280000000)
        Dim Bi As ULong = 解压Y(IntS, 1280000000)
        Dim Xy1(7), Xy2(7) As Integer
        解压1To7(Xy1, iii)
        解压1To7(Xy2, Bi)
        For I = 1 To 7
            XY(I) = Xy1(I)
            XY(7 + I) = Xy2(I)
        Next
    End Sub

    Public Function GetLong() As Long
        Return 棋盘数据压缩.UlongToLong(IntS)
    End Function

    ''' <summary>
    ''' Base-20 digits with a1 least significant: 400 = 20^2, 160000 = 20^4, 64000000 = 20^6, so
    ''' a1=3, a2=1 and the rest 0 give 23.
    ''' </summary>
    Private Function 压缩7To1(ByVal a1 As Integer, ByVal a2 As Integer, ByVal a3 As Integer, ByVal a4 As Integer, ByVal a5 As Integer, ByVal a6 As Integer, ByVal a7 As Integer) As Integer
        Return a1 + a2 * 20 + (a3 + a4 * 20) * 400 + (a5 + a6 * 20) * 160000 + a7 * 64000000
    End Function
    ''' <summary>
    ''' Peels digits from the top: a7 by division by 20^6, a5/a6 from the next 20^4 block, then
    ''' a3/a4 and a1/a2 from the remainders.
    ''' </summary>
    Private Sub 解压1To7(ByVal Bd() As Integer, ByVal LsA As ULong)
        Bd(7) = LsA \ 64000000
        Dim Ll As Long = LsA Mod 64000000
        Dim LL1 As Long = Ll \ 160000
        Bd(5) = LL1 Mod 20
        Bd(6) = LL1 \ 20

        Ll = Ll Mod 160000
        Dim Lll As Integer = Ll \ 400
        Dim II As Integer = Ll Mod 400
        Bd(3) = Lll Mod 20
        Bd(4) = Lll \ 20
        Bd(1) = II Mod 20
        Bd(2) = II \ 20
    End Sub

    Function Get压缩2(ByVal A As ULong, ByVal B As ULong, ByVal M As ULong) As ULong
        Return A + B * M
    End Function
    Function 解压X(ByVal Su As ULong, ByVal M As ULong) As ULong
        Return Su Mod M
    End Function
    Function 解压Y(ByVal Su As ULong, ByVal M As ULong) As ULong
        Return Su \ M
    End Function
End Class
''' <summary>
''' Forty cells of 0, 1 or 2 packed as one 40-digit base-3 number with d(1) least significant; 3^40
''' - 1 fits in a ULong.
''' </summary>
Public Class Ulong棋子40
    Public IntS As ULong
    Sub New()
        IntS = 0
    End Sub
    Sub New(ByVal A As ULong)
        IntS = A
    End Sub
    ''' <summary>
    ''' Any cell outside 0 to 2 hits Stop. Packing runs in stages: groups of 5 digits (0 to 242),
    ''' pairs of those with factor 243, pairs again with factor 3^10, then the last pair with factor
    ''' 3^20 = 3486784401. Example: d(1)=2, d(2)=1, rest 0 gives IntS = 5.
    ''' </summary>
    Sub New(ByVal d() As Integer)
        Dim I As Integer
        For I = 1 To 40
            If d(I) > 2 Or d(I) < 0 Then
                Stop
            End If
        Next

        Dim d40(8) As Integer
        Dim d8(4) As ULong
        Dim d4(2) As ULong
        压缩40To8(d, d40)
        压缩8To4(d40, d8)
        压缩4To2(d8, d4)
        IntS = Get压缩2(d4(1), d4(2), 3486784401UL)
    End Sub

    ''' <summary>
    ''' Runs the stages in reverse with the same factors and writes d(1) to d(40).
    ''' </summary>
    Sub 带回棋子数组40(ByVal d() As Integer)
        Dim d40(8) As Integer
        Dim d8(4) As ULong
        Dim d4(2) As ULong
        d4(1) = 解压X(IntS, 3486784401UL)
        d4(2) = 解压Y(IntS, 3486784401UL)
        解压2To4(d4, d8)
        解压4To8(d8, d40)
        解压8To40(d40, d)
    End Sub
    Private Sub 压缩4To2(ByVal d() As ULong, ByVal Bd() As ULong)
        For I = 1 To 2
            Bd(I) = Get压缩2(d((I - 1) * 2 + 1), d((I - 1) * 2 + 2), 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3)
        Next
    End Sub
    Private Sub 压缩40To8(ByVal d() As Integer, ByVal Bd() As Integer)
        For I = 1 To 8
            Bd(I) = 压缩5To1(d((I - 1) * 5 + 1), d((I - 1) * 5 + 2), d((I - 1) * 5 + 3), d((I - 1) * 5 + 4), d((I - 1) * 5 + 5))
        Next
    End Sub
    Private Sub 压缩8To4(ByVal d() As Integer, ByVal Bd() As ULong)
        For I = 1 To 4
            Bd(I) = Get压缩2(d((I - 1) * 2 + 1), d((I - 1) * 2 + 2), 3 * 3 * 3 * 3 * 3)
        Next
    End Sub
    Private Function 压缩5To1(ByVal a1 As Integer, ByVal a2 As Integer, ByVal a3 As Integer, ByVal a4 As Integer, ByVal a5 As Integer) As Integer
        Return a1 + a2 * 3 + (a3 + a4 * 3) * 3 * 3 + a5 * 3 * 3 * 3 * 3
    End Function
    ''' <summary>
    ''' a5 is the quotient by 81; the remainder splits into a1/a2 by Mod 9 and a3/a4 by \ 9.
    ''' </summary>
    Private Sub 解压1To5(ByVal Bd() As Integer, ByVal LsA As Integer)
        Dim Ll1 As Integer
        Bd(5) = LsA \ (3 * 3 * 3 * 3)
        Ll1 = LsA Mod (3 * 3 * 3 * 3)
        Dim Ll2 As Integer = Ll1 Mod (3 * 3)
        Bd(1) = Ll2 Mod 3
        Bd(2) = Ll2 \ 3

        Dim Ll3 As Integer = Ll1 \ (3 * 3)
        Bd(3) = Ll3 Mod 3
        Bd(4) = Ll3 \ 3
    End Sub


    Private Sub 解压2To4(ByVal d() As ULong, ByVal Bd() As ULong)
        For I = 1 To 2
            Bd((I - 1) * 2 + 1) = 解压X(d(I), 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3)
            Bd((I - 1) * 2 + 2) = 解压Y(d(I), 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3 * 3)
        Next
    End Sub
    Private Sub 解压4To8(ByVal d() As ULong, ByVal Bd() As Integer)
        For I = 1 To 4
            Bd((I - 1) * 2 + 1) = 解压X(d(I), 3 * 3 * 3 * 3 * 3)
            Bd((I - 1) * 2 + 2) = 解压Y(d(I), 3 * 3 * 3 * 3 * 3)
        Next
    End Sub
    Private Sub 解压8To40(ByVal d() As Integer, ByVal Bd() As Integer)
        Dim L(5) As Integer
        Dim I, J As Integer
        For I = 1 To 8
            解压1To5(L, d(I))
            For J = 1 To 5
                Bd((I - 1) * 5 + J) = L(J)
            Next
        Next
    End Sub
    Function Get压缩2(ByVal A As ULong, ByVal B As ULong, ByVal M As ULong) As ULong
        Return A + B * M
    End Function
    Function 解压X(ByVal Su As ULong, ByVal M As ULong) As ULong
        Return Su Mod M
    End Function
    Function 解压Y(ByVal Su As ULong, ByVal M As ULong) As ULong
        Return Su \ M
    End Function


End Class
Module 棋盘数据压缩
    ''' <summary>
    ''' Non-negative values pass through; a negative B becomes -B + 2^63, so -5 gives
    ''' 9223372036854775813, and UlongToLong maps values above 2^63 back to negatives.
    ''' </summary>
    Function LongToUlong(ByVal B As Long) As ULong
        Dim L As ULong = 9223372036854775808UL
        If B >= 0 Then Return B
        Return B * -1 + L
    End Function
    Function UlongToLong(ByVal B As ULong) As Long
        Dim L As ULong = 9223372036854775808UL
        If B <= L Then Return B
        Return (B - L) * -1
    End Function

    ''' <summary>
    ''' Same mapping with offset 32767: -3 gives 32770.
    ''' </summary>
    Function ShortToUShort(ByVal B As Short) As UShort
        Dim L As UShort = 32767
        If B >= 0 Then Return B
        Return B * -1 + L
    End Function
    Function UShortToShort(ByVal B As ULong) As Long
        Dim L As UShort = 32767
        If B <= L Then Return CShort(B)
        Return CShort((B - L) * -1)
    End Function
    Function 解压X(ByVal Su As Integer, ByVal M As Integer) As Integer
        Return Su Mod M
    End Function
    Function 解压Y(ByVal Su As Integer, ByVal M As Integer) As Integer
        Return Su \ M
    End Function
    ''' <summary>
    ''' Cell digit 2 becomes -1 here and -1 becomes 2 in 状态1TO0状态2; other values pass through.
    ''' </summary>
    Function 状态2TO0状态1(ByVal A As Integer) As Integer
        If A = 2 Then Return -1
        Return A
    End Function
    Function 状态1TO0状态2(ByVal A As Integer) As Integer
        If A = -1 Then Return 2
        Return A
    End Function
    Function Get压缩2(ByVal A As Integer, ByVal B As Integer, ByVal M As Integer) As ULong
        Return A + B * M
    End Function
End Module

''' <summary>
''' Board of 13 by 13 without the block where row and column both exceed 10: 160 cells in four
''' 40-cell blocks packed into AA(1) to AA(4); AA(0) is unused.
''' </summary>
Public Class BD13
    Public AA(4) As ULong
    Sub New()
        Dim I As Integer
        For I = 1 To 4
            AA(I) = 0
        Next
    End Sub
    Sub New(ByVal A1 As Long, ByVal A2 As Long, ByVal A3 As Long, ByVal A4 As Long)
        AA(1) = 棋盘数据压缩.LongToUlong(A1)
        AA(2) = 棋盘数据压缩.LongToUlong(A2)
        AA(3) = 棋盘数据压缩.LongToUlong(A3)
        AA(4) = 棋盘数据压缩.LongToUlong(A4)
    End Sub
    ''' <summary>
    ''' One Ulong棋子40 is reused by swapping IntS; cells with row and column both above 10 are left
    ''' untouched in lsG.
    ''' </summary>
    Sub 带回棋盘_13(ByVal lsG(,) As Integer)
        Dim CDs40(40), CDs41_A(40), CDs41_B(40), CDs41_C(40) As Integer
        Dim A0 As Ulong棋子40
        A0 = New Ulong棋子40
        A0.IntS = AA(1)
        A0.带回棋子数组40(CDs40)
        A0.IntS = AA(2)
        A0.带回棋子数组40(CDs41_A)
        A0.IntS = AA(3)
        A0.带回棋子数组40(CDs41_B)
        A0.IntS = AA(4)
        A0.带回棋子数组40(CDs41_C)
        换算成双维数组(lsG, CDs40, CDs41_A, CDs41_B, CDs41_C)
    End Sub
    ''' <summary>
    ''' Cells must be -1, 0, 1 or 2; -1 is stored as digit 2, so both -1 and 2 come back as -1.
    ''' </summary>
    Sub New(ByVal lsG(,) As Integer)
        Dim CDs40(40), CDs41_A(40), CDs41_B(40), CDs41_C(40) As Integer
        换算成单维数组(lsG, CDs40, CDs41_A, CDs41_B, CDs41_C)
        Dim A0 As Ulong棋子40
        A0 = New Ulong棋子40
        A0 = New Ulong棋子40(CDs40)
        AA(1) = A0.IntS
        A0 = New Ulong棋子40(CDs41_A)
        AA(2) = A0.IntS
        A0 = New Ulong棋子40(CDs41_B)
        AA(3) = A0.IntS
        A0 = New Ulong棋子40(CDs41_C)
        AA(4) = A0.IntS
    End Sub
    Sub 带回Long数组(ByVal BB() As Long)
        For I = 1 To 4
            BB(I) = 棋盘数据压缩.UlongToLong(AA(I))
        Next
    End Sub
    ''' <summary>
    ''' Row-major walk skipping the corner: rows 1-10 give 13 cells each, rows 11-13 give 10. Cell
    ''' (4,1) is number 40, the last of d1; (4,2) is 41, d2(1); (11,1) is 131, d4(11).
    ''' </summary>
    Private Sub 换算成单维数组(ByVal lsg(,) As Integer, ByVal d1() As Integer, ByVal d2() As Integer, ByVal d3() As Integer, ByVal d4() As Integer)
        Dim blXY As Integer = 0
        Dim II As Integer
        For Y = 1 To 13
            For x = 1 To 13
                If Y < 11 Or x < 11 Then
                    blXY = blXY + 1
                    If lsg(Y, x) = -1 Then
                        II = 2
                    Else
                        II = lsg(Y, x)
                    End If
                    Select Case blXY
                        Case 1 To 40
                            d1(blXY) = II
                        Case 41 To 80
                            d2(blXY - 40) = II
                        Case 81 To 120
                            d3(blXY - 80) = II
                        Case 121 To 160
                            d4(blXY - 120) = II
                        Case Is >= 161
                            '不要
                    End Select
                End If
            Next x
        Next Y
    End Sub

    ''' <summary>
    ''' Same walk as 换算成单维数组, so cell numbering matches; digit 2 turns back into -1.
    ''' </summary>
    Private Sub 换算成双维数组(ByVal lsg(,) As Integer, ByVal d1() As Integer, ByVal d2() As Integer, ByVal d3() As Integer, ByVal d4() As Integer)
        Dim blXY As Integer = 0
        For Y As Integer = 1 To 13
            For X As Integer = 1 To 13
                If Y < 11 Or X < 11 Then
                    blXY = blXY + 1
                    Select Case blXY
                        Case 1 To 40
                            lsg(Y, X) = d1(blXY)
                        Case 41 To 80
                            lsg(Y, X) = d2(blXY - 40)
                        Case 81 To 120
                            lsg(Y, X) = d3(blXY - 80)
                        Case 121 To 160
                            lsg(Y, X) = d4(blXY - 120)
                    End Select
                    If lsg(Y, X) = 2 Then lsg(Y, X) = -1
                End If
            Next X
        Next Y
    End Sub
End Class

End Namespace
