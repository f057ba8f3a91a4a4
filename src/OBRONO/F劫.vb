Imports System.Drawing.Imaging
Namespace OBRONO
    Class F劫
        ''' <summary>
        ''' Pixel position of board point (1,1) in the target image; set to 0.8 cells in init.
        ''' </summary>
        Public Left As Integer
        Public Top As Integer
        ''' <summary>
        ''' Cell size in pixels; every offset, font size and mark size below scales from it.
        ''' </summary>
        Public Ge As Single
        Public Is数字加粗 As Boolean = False
        ''' <summary>
        ''' Board image stretched to the full strip size, so its pixels line up one-to-one with the
        ''' drawing surface and can be copied back to erase.
        ''' </summary>
        Private 原图 As Bitmap
        Private 棋盘图 As Bitmap
        Private 黑子图 As Bitmap
        Private 白子图 As Bitmap
        ''' <summary>
        ''' Nothing in this class changes it, so it stays 1 and the 切割 conversions leave points
        ''' unchanged.
        ''' </summary>
        Private StartH As Integer = 1
        Sub New(ByVal MGe As Integer)
            Ge = MGe
            init()
        End Sub
        Sub New()
            ' Default cell size is a 35th of the working-area width, e.g. 1400 pixels gives Ge =
            ' 40.
            Ge = My.Computer.Screen.WorkingArea.Width \ 35
            init()
        End Sub
        Private Sub init()
            ' Assigning to Integer rounds, so Ge = 40 gives a 32-pixel margin.
            Left = Ge * 0.8
            Top = Ge * 0.8
            棋盘图 = Amain.MyQjSz.棋盘
            黑子图 = Amain.MyQjSz.黑子
            白子图 = Amain.MyQjSz.白子

            Is数字加粗 = Amain.MyQjMr.默认Is粗字体

            原图 = Tu.放大方形体宽(Tu.放大方形体高(棋盘图, Ge * 203.2), Ge * 3.6)
        End Sub
        '按照棋盘布局更新
        Public Sub HQPNew(ByVal P As PictureBox)
            ' P.Image must already exist, because the marks are drawn straight into it.
            Dim G As Graphics = Graphics.FromImage(P.Image)
            ' Puts a black two-bar mark (mode 4) on column 2 of each of rows 1 to 200; column 2
            ' sits at 1.8 cells, the centre of the 3.6-cell width.
            For y = 1 To 200
                Dim pp As Point = New Point(2, y)
                H记号(pp, 4, -1, G)
            Next
            G.Dispose()
            P.Size = New Point(Ge * 3.6, Ge * 203.2)
        End Sub
        ''' <summary>
        ''' Rounds a pixel to the nearest intersection. With Ge = 40 and Left = 32, X = 100 gives
        ''' X小数 2.7 and 判断X 2, and since the fraction is over 0.5 the result is 3, the point at
        ''' pixel 112.
        ''' </summary>
        Public Function 像素PointTo棋盘Point(ByVal Pp As Point) As Point
            Dim Xint As Integer = 1
            Dim Yint As Integer = 1
            Dim X小数 As Single = (Pp.X - Left) / Ge + 1
            Dim Y小数 As Single = (Pp.Y - Top) / Ge + 1
            Dim 判断X As Single = (Pp.X - Left) \ Ge + 1
            Dim 判断Y As Single = (Pp.Y - Top) \ Ge + 1
            Xint = 判断X
            If X小数 - 判断X > 0.5 Then Xint += 1
            Yint = 判断Y
            If Y小数 - 判断Y > 0.5 Then Yint += 1
            Return New Point(Xint, Yint)
        End Function
        '获得子的Left,TOp位置
        Public Function 棋盘PointTo像素Point(ByVal p As Point) As Point
            ' Subtracts half a cell so the cell is centred on the intersection; with Ge = 40 and
            ' Left = 32, point (3,1) gives X = 80 + 32 - 20 = 92.
            Return New Point((p.X - 1) * Ge + Left - Ge / 2, (p.Y - 1) * Ge + Top - Ge / 2)
        End Function
        Public Function 切割棋盘Point全棋盘Point(ByVal p As Point) As Point
            Return New Point(p.X, p.Y + StartH - 1)
        End Function
        Public Function 切割像素PointTo全像素Point(ByVal p As Point) As Point
            Return New Point(p.X, p.Y + (StartH - 1) * Ge)
        End Function
        Public Function 全像素Point切割像素Point(ByVal p As Point) As Point
            Return New Point(p.X, p.Y - (StartH - 1) * Ge)
        End Function
        Public Sub H删子(ByVal p As Point, ByVal G As Graphics)
            Dim 坐 As Point = 棋盘PointTo像素Point(p)
            ' Source and destination rectangles are the same, so the untouched board is restored
            ' exactly under one cell.
            G.DrawImage(原图, New Rectangle(坐.X, 坐.Y, Ge, Ge), New Rectangle(坐.X, 坐.Y, Ge, Ge), GraphicsUnit.Pixel)
        End Sub
        Public Sub H黑子(ByVal p As Point, ByVal G As Graphics)
            Dim 坐 As Point = 棋盘PointTo像素Point(p)
            ' Source images are read as 96-pixel squares and drawn one pixel inside the cell.
            G.DrawImage(黑子图, New Rectangle(坐.X + 1, 坐.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, 96, 96), GraphicsUnit.Pixel)
            ' A second resource image is laid over the black stone in the same rectangle.
            G.DrawImage(My.Resources.黑3, New Rectangle(坐.X + 1, 坐.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, 96, 96), GraphicsUnit.Pixel)
        End Sub
        Public Sub H白子(ByVal p As Point, ByVal G As Graphics)
            Dim 坐 As Point = 棋盘PointTo像素Point(p)
            G.DrawImage(白子图, New Rectangle(坐.X + 1, 坐.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, 96, 96), GraphicsUnit.Pixel)
        End Sub
        Public Sub H数字(ByVal P As Point, ByVal sz As String, ByVal HB As Integer, ByRef g As Graphics)
            Dim 坐 As Point = 棋盘PointTo像素Point(P)
            Dim B As SolidBrush
            ' HB = 1 selects white text, for use on a black stone; any other value gives black.
            If HB = 1 Then
                B = New SolidBrush(Color.White)
            Else
                B = New SolidBrush(Color.Black)
            End If
            Dim BH As Single = Ge * 0.1
            Dim Len As Integer = sz.Length
            ' Only strings of 1 to 3 characters are drawn; any other length draws nothing, and
            ' longer strings get smaller fonts so they still fit the cell.
            Select Case Len
                Case Is = 1
                    Dim Fn As Single
                    If Amain.MyQjF.Is小字体 Then
                        Fn = Ge / 3.8 * (2 + Amain.MyQjMr.默认1调整n * 0.1)
                    Else
                        Fn = Ge / 4.5 * (2 + Amain.MyQjMr.默认1调整n * 0.1)
                    End If
                    Dim F As Font
                    If Is数字加粗 Then
                        F = New Font("宋体", Fn, FontStyle.Bold)
                    Else
                        F = New Font("宋体", Fn)
                    End If
                    Dim 文字大小 As SizeF = g.MeasureString(sz, F)
                    ' Centres the measured text in the Ge-square cell.
                    Dim 起点 As New Point((Ge - 文字大小.Width) / 2, (Ge - 文字大小.Height) / 2)
                    Dim m As New RectangleF(坐.X + 起点.X, 坐.Y + 起点.Y, 文字大小.Width, 文字大小.Height)
                    g.DrawString(sz, F, B, m)
                    F.Dispose()
                Case Is = 2
                    Dim Fn As Single
                    If Amain.MyQjF.Is小字体 Then
                        Fn = Ge / 5 * (2 + Amain.MyQjMr.默认11调整n * 0.1)
                    Else
                        Fn = Ge / 6 * (2 + Amain.MyQjMr.默认11调整n * 0.1)
                    End If
                    Dim F As Font
                    If Is数字加粗 Then
                        F = New Font("宋体", Fn, FontStyle.Bold)
                    Else
                        F = New Font("宋体", Fn)
                    End If
                    Dim 文字大小 As SizeF = g.MeasureString(sz, F)
                    Dim 起点 As New Point((Ge - 文字大小.Width) / 2, (Ge - 文字大小.Height) / 2)
                    Dim m As New RectangleF(坐.X + 起点.X, 坐.Y + 起点.Y, 文字大小.Width, 文字大小.Height)
                    g.DrawString(sz, F, B, m)
                    F.Dispose()
                Case Is = 3
                    Dim Fn As Single
                    If Amain.MyQjF.Is小字体 Then
                        Fn = Ge / 5.7 * (2 + Amain.MyQjMr.默认111调整n * 0.1)
                    Else
                        Fn = Ge / 7 * (2 + Amain.MyQjMr.默认111调整n * 0.1)
                    End If
                    Dim F As Font
                    If Is数字加粗 Then
                        F = New Font("宋体", Fn, FontStyle.Bold)
                    Else
                        F = New Font("宋体", Fn)
                    End If
                    Dim 文字大小 As SizeF = g.MeasureString(sz, F)
                    Dim 起点 As New Point((Ge - 文字大小.Width) / 2, (Ge - 文字大小.Height) / 2)
                    Dim m As New RectangleF(坐.X + 起点.X, 坐.Y + 起点.Y, 文字大小.Width, 文字大小.Height)
                    g.DrawString(sz, F, B, m)
                    F.Dispose()
            End Select
            B.Dispose()
        End Sub
        Public Sub H记号(ByVal p As Point, ByVal Mode As Integer, ByVal HB As Integer, ByRef g As Graphics)
            Dim 坐 As Point = 棋盘PointTo像素Point(p)
            Dim BH As Single = Ge * 0.1
            Dim B As Brush = Brushes.White
            If HB = 1 Then
                B = Brushes.White
            Else
                B = Brushes.Black
            End If
            ' BH is a tenth of a cell, so mark shapes are laid out on a 10-by-10 grid and 符号字体大小
            ' enlarges them around the centre.
            Select Case Mode

                ' Triangle with its apex at (5,2) and base from (2,7) to (8,7) in BH units; with
                ' Ge = 40 that is (20,8), (8,28), (32,28).
                Case 1
                    Dim Pts(2) As Point
                    Pts(0).X = BH * 5
                    Pts(0).Y = BH * 2
                    Pts(1).X = BH * 2
                    Pts(1).Y = BH * 7
                    Pts(2).X = BH * 8
                    Pts(2).Y = BH * 7
                    ' Each vertex moves outward by 2% per size step, and the loop below shifts the
                    ' whole triangle back by 1% of BH per step.
                    Pts(0).Y *= (1 - Amain.MyQjMr.符号字体大小 * 0.02)
                    Pts(1).X *= (1 - Amain.MyQjMr.符号字体大小 * 0.02)
                    Pts(1).Y *= (1 + Amain.MyQjMr.符号字体大小 * 0.02)
                    Pts(2).X *= (1 + Amain.MyQjMr.符号字体大小 * 0.02)
                    Pts(2).Y *= (1 + Amain.MyQjMr.符号字体大小 * 0.02)
                    For i = 0 To 2
                        Pts(i).X += 坐.X - Amain.MyQjMr.符号字体大小 * 0.01 * BH
                        Pts(i).Y += 坐.Y - BH * (Amain.MyQjMr.符号字体大小 * 0.01)
                    Next
                    g.FillPolygon(B, Pts)
                Case 2

                    Dim Left As Integer = BH * 2.5
                    Dim Top As Integer = BH * 3.3
                    Dim Width As Integer = BH * 5
                    Dim Height As Integer = BH * 3
                    ' Growing by 0.2 BH per step while moving the origin back by 0.1 BH keeps the
                    ' rectangle centred.
                    Left -= (BH * (Amain.MyQjMr.符号字体大小 * 0.1))
                    Top -= (BH * (Amain.MyQjMr.符号字体大小 * 0.1))
                    Width += (BH * (Amain.MyQjMr.符号字体大小 * 0.2))
                    Height += (BH * (Amain.MyQjMr.符号字体大小 * 0.2))
                    g.FillRectangle(B, New RectangleF(坐.X + Left, 坐.Y + Top, Width, Height))
                Case 3
                    Dim Width As Integer = BH * 5
                    Dim Height As Integer = BH * 5
                    Width += (BH * (Amain.MyQjMr.符号字体大小 * 0.2))
                    Height += (BH * (Amain.MyQjMr.符号字体大小 * 0.2))
                    ' Centres the circle in the cell; with Ge = 40 and size 0, Width = 20 and Left
                    ' = 10.
                    Dim Left As Integer = (BH * 10 - Width) \ 2
                    Dim Top As Integer = (BH * 10 - Height) \ 2


                    g.FillEllipse(B, New RectangleF(坐.X + Left, 坐.Y + Top, Width, Height))
                    ' Second, smaller filled circle: the same example gives Left 15 and Width 13,
                    ' inside the first one's 10 to 30.
                    Left *= 1.5
                    Top *= 1.5
                    Width *= 0.65
                    Height *= 0.65
                    g.FillEllipse(B, New RectangleF(坐.X + Left, 坐.Y + Top, Width, Height))
                Case 4
                    ' A1 scales the 10-unit cell by 4% per size step, and r1 and r2 step back by
                    ' half of that growth in pixels, keeping the mark centred.
                    Dim A1 As Integer = BH * (1 + Amain.MyQjMr.符号字体大小 * 0.04)
                    Dim r1 As Long = 坐.X - (Amain.MyQjMr.符号字体大小 * 0.04 * Ge) \ 2
                    Dim r2 As Long = 坐.Y - (Amain.MyQjMr.符号字体大小 * 0.04 * Ge) \ 2
                    ' Two bars, each 5 by 1 units, at heights 3 and 5.8; with Ge = 40 and size 0
                    ' they are 20 by 4 pixels at y offsets 12 and 23.2.
                    g.FillRectangle(B, New RectangleF(r1 + A1 * 2.4, r2 + A1 * 3, A1 * 5, A1 * 1))
                    g.FillRectangle(B, New RectangleF(r1 + A1 * 2.4, r2 + A1 * 5.8, A1 * 5, A1 * 1))
                ' Any other mode draws nothing.
                Case Else

            End Select
        End Sub
    End Class
End Namespace
