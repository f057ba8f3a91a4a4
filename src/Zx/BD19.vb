Imports 讲义输入.Yu

Namespace Zx
''' <summary>
''' Stores a 19x19 board in nine ULong values. Cells are numbered row by row from 1, and each AA
''' entry holds 40 consecutive cells through Ulong棋子40: cells 1 to 40 go in AA(1), 41 to 80 in
''' AA(2), and so on.
''' </summary>
Public Class BD19
    ''' <summary>
    ''' Used from index 1 to 9, and AA(0) stays 0.
    ''' </summary>
    Public AA(9) As ULong
    Public Sub New()
        Dim I As Int32
        For I = 1 To 9
            AA(I) = 0
        Next I
    End Sub
    ''' <summary>
    ''' Takes signed values, the same form 带回Long数组 returns, and converts each one with LongToUlong.
    ''' </summary>
    Public Sub New(ByVal A1 As Long, ByVal A2 As Long, ByVal A3 As Long, ByVal A4 As Long, ByVal A5 As Long, ByVal A6 As Long, _
                   ByVal A7 As Long, ByVal A8 As Long, ByVal A9 As Long)
        AA(1) = LongToUlong(A1)
        AA(2) = LongToUlong(A2)
        AA(3) = LongToUlong(A3)
        AA(4) = LongToUlong(A4)
        AA(5) = LongToUlong(A5)
        AA(6) = LongToUlong(A6)
        AA(7) = LongToUlong(A7)
        AA(8) = LongToUlong(A8)
        AA(9) = LongToUlong(A9)
    End Sub
    ''' <summary>
    ''' Unpacks each AA entry into a 40-cell array, then writes the cells into lsG in place. lsG
    ''' must allow indexes up to (19,19).
    ''' </summary>
    Public Sub 带回棋盘_19(ByVal lsG(,) As Int32)
        Dim ls1(40) As Int32
        Dim ls2(40) As Int32
        Dim ls3(40) As Int32
        Dim ls4(40) As Int32
        Dim ls5(40) As Int32
        Dim ls6(40) As Int32
        Dim ls7(40) As Int32
        Dim ls8(40) As Int32
        Dim ls9(40) As Int32
        Dim MM As New Ulong棋子40

        MM.IntS = AA(1)
        MM.带回棋子数组40(ls1)
        MM.IntS = AA(2)
        MM.带回棋子数组40(ls2)
        MM.IntS = AA(3)
        MM.带回棋子数组40(ls3)
        MM.IntS = AA(4)
        MM.带回棋子数组40(ls4)
        MM.IntS = AA(5)
        MM.带回棋子数组40(ls5)
        MM.IntS = AA(6)
        MM.带回棋子数组40(ls6)
        MM.IntS = AA(7)
        MM.带回棋子数组40(ls7)
        MM.IntS = AA(8)
        MM.带回棋子数组40(ls8)
        MM.IntS = AA(9)
        MM.带回棋子数组40(ls9)
        换算成双维数组(lsg, ls1, ls2, ls3, ls4, ls5, ls6, ls7, ls8, ls9)
    End Sub
    ''' <summary>
    ''' Packs the grid so that a value of -1 is stored as 2. Unpacking turns 2 back into -1, so a
    ''' grid value of 2 also returns as -1.
    ''' </summary>
    Public Sub New(ByVal lsG(,) As Int32)
        Dim ls1(40) As Int32
        Dim ls2(40) As Int32
        Dim ls3(40) As Int32
        Dim ls4(40) As Int32
        Dim ls5(40) As Int32
        Dim ls6(40) As Int32
        Dim ls7(40) As Int32
        Dim ls8(40) As Int32
        Dim ls9(40) As Int32
        Dim MM As New Ulong棋子40
        换算成单维数组(lsg, ls1, ls2, ls3, ls4, ls5, ls6, ls7, ls8, ls9)
        MM = New Ulong棋子40(ls1)
        AA(1) = MM.IntS
        MM = New Ulong棋子40(ls2)
        AA(2) = MM.IntS
        MM = New Ulong棋子40(ls3)
        AA(3) = MM.IntS
        MM = New Ulong棋子40(ls4)
        AA(4) = MM.IntS
        MM = New Ulong棋子40(ls5)
        AA(5) = MM.IntS
        MM = New Ulong棋子40(ls6)
        AA(6) = MM.IntS
        MM = New Ulong棋子40(ls7)
        AA(7) = MM.IntS
        MM = New Ulong棋子40(ls8)
        AA(8) = MM.IntS
        MM = New Ulong棋子40(ls9)
        AA(9) = MM.IntS
    End Sub

    ''' <summary>
    ''' BB must allow index 9, and BB(0) is left untouched.
    ''' </summary>
    Public Sub 带回Long数组(ByVal BB() As Long)
        Dim I As Int32
        For I = 1 To 9
            BB(I) = UlongToLong(AA(I))
        Next I
    End Sub


    ''' <summary>
    ''' The cell number decides the target array and its index. For example, cell (3,5) is number
    ''' (3-1)*19+5 = 43, which goes to d2(3).
    ''' </summary>
    Private Sub 换算成单维数组(ByVal lsg(,) As Int32, ByVal d1() As Int32, ByVal d2() As Int32, ByVal d3() As Int32, ByVal d4() As Int32, ByVal d5() As Int32, ByVal d6() As Int32, _
                                     ByVal d7() As Int32, ByVal d8() As Int32, ByVal d9() As Int32)
        Dim ZuoBiao1 As Int32 = 0
        Dim ZuoBiao2 As Int32
        Dim H As Int32
        Dim v As Int32
        For H = 1 To 19
            For v = 1 To 19
                ZuoBiao1 = ZuoBiao1 + 1
                If lsg(H, v) = -1 Then
                    ZuoBiao2 = 2
                Else
                    ZuoBiao2 = lsg(H, v)
                End If

                Select Case ZuoBiao1
                    Case 1 To 40
                        d1(ZuoBiao1) = ZuoBiao2
                    Case 41 To 80
                        d2(ZuoBiao1 - 40) = ZuoBiao2
                    Case 81 To 120
                        d3(ZuoBiao1 - 80) = ZuoBiao2
                    Case 121 To 160
                        d4(ZuoBiao1 - 120) = ZuoBiao2
                    Case 161 To 200
                        d5(ZuoBiao1 - 160) = ZuoBiao2
                    Case 201 To 240
                        d6(ZuoBiao1 - 200) = ZuoBiao2
                    Case 241 To 280
                        d7(ZuoBiao1 - 240) = ZuoBiao2
                    Case 281 To 320
                        d8(ZuoBiao1 - 280) = ZuoBiao2
                    Case 321 To 360
                        d9(ZuoBiao1 - 320) = ZuoBiao2
                End Select

            Next v
        Next H
    End Sub

    ''' <summary>
    ''' Uses the same row-by-row numbering as 换算成单维数组, so a pack followed by an unpack puts each
    ''' cell back in place.
    ''' </summary>
    Private Sub 换算成双维数组(ByVal lsg(,) As Int32, ByVal d1() As Int32, ByVal d2() As Int32, ByVal d3() As Int32, ByVal d4() As Int32, ByVal d5() As Int32, ByVal d6() As Int32, _
                                     ByVal d7() As Int32, ByVal d8() As Int32, ByVal d9() As Int32)
        Dim ZuoBiao1 As Int32 = 0
        Dim H As Int32
        Dim v As Int32


        For H = 1 To 19
            For v = 1 To 19
                ZuoBiao1 = ZuoBiao1 + 1

                Select Case ZuoBiao1
                    Case 1 To 40
                        lsg(H, v) = d1(ZuoBiao1)
                    Case 41 To 80
                        lsg(H, v) = d2(ZuoBiao1 - 40)
                    Case 81 To 120
                        lsg(H, v) = d3(ZuoBiao1 - 80)
                    Case 121 To 160
                        lsg(H, v) = d4(ZuoBiao1 - 120)
                    Case 161 To 200
                        lsg(H, v) = d5(ZuoBiao1 - 160)
                    Case 201 To 240
                        lsg(H, v) = d6(ZuoBiao1 - 200)
                    Case 241 To 280
                        lsg(H, v) = d7(ZuoBiao1 - 240)
                    Case 281 To 320
                        lsg(H, v) = d8(ZuoBiao1 - 280)
                    Case 321 To 360
                        lsg(H, v) = d9(ZuoBiao1 - 320)
                End Select
                ' Reverses the mapping of -1 to 2 made when packing.
                If lsg(H, v) = 2 Then lsg(H, v) = -1
            Next v
        Next H
    End Sub


End Class
End Namespace
