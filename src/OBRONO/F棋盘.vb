Imports 讲义输入.My
Imports 讲义输入.Amain

Namespace OBRONO
    Public Class F棋盘
        ''' <summary>
        ''' Inclusive corners of the shown window, in board coordinates (column X, row Y, counted
        ''' from 1). The crop in HQPNew_ and HQP_1, the pixel shifts in 切割/全像素 conversions and the
        ''' filter in 打印棋盘上棋子 all read these two points.
        ''' </summary>
        Public LinePoint1, LinePoint2 As Point  '复盘的左上点一一右下点
        Public Left, Top As Integer             '棋盘起画的点
        ''' <summary>
        ''' Pixels per cell. Stone squares, font sizes, pen widths and every coordinate conversion
        ''' are proportional to it.
        ''' </summary>
        Public Ge As Single                     '棋盘的格子大小
        Public Is数字加粗 As Boolean = False
        Public 棋盘大小 As Integer
        ''' <summary>
        ''' 原图 is the full board at GetZsize pixels; HQPNew_ rules grid lines on it, and H删子 copies
        ''' patches back from it. 无线原图 is built at Ge·4.2 and never gets lines, so 请空某个的棋盘线 can use
        ''' it as a plain background patch.
        ''' </summary>
        Private 原图, 无线原图 As Bitmap
        ''' <summary>
        ''' Read once when the instance is created, so later changes to MyQjF.Is小字体 do not reach an
        ''' existing board unless this field is set again.
        ''' </summary>
        Public Is小字体 As Boolean = MyQjF.Is小字体
        Private 棋盘图 As Drawing.Bitmap
        Private 黑子图 As Drawing.Bitmap
        Private 白子图 As Drawing.Bitmap
        Private 黑笑脸图 As Drawing.Bitmap
        Private 白笑脸图 As Drawing.Bitmap
        Private 黑大 As Drawing.Bitmap
        Private 白大 As Drawing.Bitmap
        ''' <summary>
        ''' Pixel origin used in place of Left/Top when is图形棋盘 is False. HQP_1 also uses it as the
        ''' paste position.
        ''' </summary>
        Public 边距 As Point
        ''' <summary>
        ''' Chooses the pixel origin in 棋盘PointTo像素Point (Left/Top or 边距). It also picks the
        ''' background patch in 请空某个的棋盘线 and the text colours for letters and labels.
        ''' </summary>
        Public is图形棋盘 As Boolean = True
        ''' <summary>
        ''' When False, stones are drawn as filled ellipses with a contrasting outline instead of
        ''' the loaded bitmaps. Mark mode 7 also switches from an image to text.
        ''' </summary>
        Public is图形棋子 As Boolean = True
        ''' <summary>
        ''' Only Hqp reads this; it forces 1-pixel grid lines whatever Ge is.
        ''' </summary>
        Public is电脑屏幕 As Boolean = False
        ''' <summary>
        ''' Sizes the cell from the screen's working-area width so that about 35 cells span it, then
        ''' shows the full 19×19 window.
        ''' </summary>
        Public Sub New()    '大小默认和默认参数

            棋盘大小 = 19
            ' Integer division, so a 1920-pixel working area gives Ge = 54.
            Ge = My.Computer.Screen.WorkingArea.Width \ 35
            LinePoint1.X = 1 : LinePoint1.Y = 1
            LinePoint2.X = 19 : LinePoint2.Y = 19
            init()
        End Sub
        ''' <summary>
        ''' Caller supplies the cell size, the line count and an explicit window. p1 and p2 should
        ''' lie within 1..QPSize, since the crops assume it.
        ''' </summary>
        Public Sub New(ByVal MGe As Integer, ByVal QPSize As Integer, ByVal p1 As Point, ByVal p2 As Point) '创建2
            棋盘大小 = QPSize
            LinePoint1 = p1 : LinePoint2 = p2
            Ge = MGe
            init()
        End Sub
        ''' <summary>
        ''' Full-board window: the corners are (1,1) and (QPSize,QPSize).
        ''' </summary>
        Public Sub New(ByVal MGe As Integer, ByVal QPSize As Integer) ' 创建1

            棋盘大小 = QPSize
            LinePoint1.X = 1 : LinePoint1.Y = 1
            LinePoint2.X = QPSize : LinePoint2.Y = QPSize
            Ge = MGe
            init()
        End Sub
        ''' <summary>
        ''' Must run after Ge and 棋盘大小 are set, because Left/Top and GetZsize derive from both. It
        ''' loads the stone, face and default board bitmaps and turns off the number outline. It
        ''' then builds 原图 at GetZsize pixels and 无线原图 at Ge·4.2 pixels from the board bitmap
        ''' through the Tu helpers.
        ''' </summary>
        Private Sub init() ' 参数初始化
            If Ge = 33 Then Ge = 33
            ' Assigning 0.6·Ge to an Integer rounds it, so later pixel maths can differ from the
            ' exact 0.6·Ge by up to half a pixel.
            Left = Ge * 0.6
            Top = Ge * 0.6
            黑子图 = New Bitmap(My.Resources.黑3)
            白子图 = New Bitmap(My.Resources.白棋3)
            棋盘图 = New Bitmap(My.Resources.bb0)
            黑笑脸图 = New Bitmap(My.Resources.黑小笑)
            白笑脸图 = New Bitmap(My.Resources.白小笑)
            Is数字加粗 = MyQjMr.默认Is粗字体
            边距 = New Point(0, 0)

            原图 = Tu.放大方形体高(Tu.放大方形体宽(棋盘图, GetZsize), GetZsize)
            无线原图 = Tu.放大方形体高(Tu.放大方形体宽(棋盘图, Ge * 4.2), Ge * 4.2)
        End Sub

        ''' <summary>
        ''' Replaces the board background, then rebuilds 原图 and 无线原图 from it. Lines that HQPNew_
        ''' ruled onto the old 原图 do not carry over, so HQPNew_ has to run again before H删子 restores
        ''' lined squares.
        ''' </summary>
        Public Sub 换棋盘(ByVal H As Integer)  '棋盘
            ' Codes 1 and 2 load resource images. Codes 3–5 make a 540×540 solid-colour bitmap
            ' (sea green, white smoke, orange).
            Select Case H
                Case 1
                    棋盘图 = New Bitmap(My.Resources.bb1)
                Case 2
                    棋盘图 = New Bitmap(My.Resources.bb2)
                Case 3
                    棋盘图 = New Bitmap(540, 540)
                    Dim g As Graphics = Graphics.FromImage(棋盘图)
                    g.Clear(Color.SeaGreen)
                    g.Dispose()
                Case 4
                    棋盘图 = New Bitmap(540, 540)
                    Dim g As Graphics = Graphics.FromImage(棋盘图)
                    g.Clear(Color.WhiteSmoke)
                    g.Dispose()
                Case 5
                    棋盘图 = New Bitmap(540, 540)
                    Dim g As Graphics = Graphics.FromImage(棋盘图)
                    g.Clear(Color.Orange)
                    g.Dispose()
                ' 0 keeps the current background but still rebuilds both derived images below.
                Case 0


                ' Any other value falls back to the default background.
                Case Else
                    棋盘图 = New Bitmap(My.Resources.bb0)

            End Select

            原图 = Tu.放大方形体高(Tu.放大方形体宽(棋盘图, GetZsize), GetZsize)
            无线原图 = Tu.放大方形体高(Tu.放大方形体宽(棋盘图, Ge * 4.2), Ge * 4.2)
        End Sub
        ''' <summary>
        ''' Rules the full grid, border and dots onto G, in full-board pixels with Left/Top as the
        ''' first line.
        ''' </summary>
        Private Sub Hqp(ByVal G As Graphics)    '画棋盘

            Dim cr, cg, cb As Integer
            cr = 0 : cg = 0 : cb = 0
            ' The number of gaps between lines. A board of 1 line would make this 0 and divide by
            ' zero below.
            Dim ListN As Integer = 棋盘大小 - 1
            ' 25·szsc works out to (GetZsize − 2·Left)/ListN, so the 25 cancels and the lines run
            ' from Left to GetZsize − Left. For example, Ge=54 and 19 lines give (1037 − 64)/18/25
            ' ≈ 2.162, a spacing of about 54.06 pixels, which is close to Ge.
            Dim szsc As Single = (GetZsize() - Left * 2) / ListN / 25 '比例系数


            ' Grid pen width: 1 below Ge 40, 2 below 60, otherwise Ge\25, so Ge=80 gives 3.
            Dim Gs As Single
            If Ge < 40 Then
                Gs = 1
            ElseIf Ge < 60 Then
                Gs = 2
            Else
                Gs = CInt(Ge) \ 25
            End If
            ' Overrides the width chosen above.
            If is电脑屏幕 Then
                Gs = 1
            End If
            Dim mba, mbb As Pen
            mba = New Pen(Color.FromArgb(cr, cg, cb), (2) * szsc)
            mbb = New Pen(Color.FromArgb(cr, cg, cb), (Gs))

            ' Horizontal lines first, then vertical ones, each spanning the full ruled square.
            For i As UInteger = 1 To 棋盘大小
                G.DrawLine(mbb, Left, (i - 1) * 25 * szsc + Top, (25) * ListN * szsc + Left, (i - 1) * 25 * szsc + Top)
            Next
            For i As UInteger = 1 To 棋盘大小
                G.DrawLine(mbb, (i - 1) * 25 * szsc + Left, Top, (i - 1) * 25 * szsc + Left, (ListN) * 25 * szsc + Top)
            Next
            ' The border is drawn last with a pen of 2·szsc, over the outer grid lines.
            G.DrawRectangle(mba, Left, Top, (ListN) * 25 * szsc, (ListN) * 25 * szsc)
            '-----------------------------------
            Dim xw(20) As Integer
            Dim yw(20) As Integer
            ' Fills xw/yw from index 1 and returns how many dots to draw. Only indexes 1..PP3 are
            ' read.
            Dim PP3 As Integer = 带回星位(xw, yw, 棋盘大小)

            ' Each dot is a circle of diameter 6·szsc centred on its intersection. Ge=54 gives
            ' about 13 pixels.
            For ik As Integer = 1 To PP3
                Dim LipX, LipY As UInteger
                LipX = (xw(ik) - 1) * 25 * szsc + Left
                LipY = (yw(ik) - 1) * 25 * szsc + Top
                Dim mypen As Pen
                mypen = Pens.Black
                Dim bush1 As SolidBrush
                bush1 = New SolidBrush(Color.FromArgb(cr, cg, cb))
                G.FillEllipse(bush1, LipX - 3 * szsc, LipY - 3 * szsc, 6 * szsc, 6 * szsc)
                bush1.Dispose()
            Next
            mba.Dispose() : mbb.Dispose()

        End Sub
        ''' <summary>
        ''' Draws a fresh lined board (no background image) into a temporary Ge·20 square bitmap,
        ''' then pastes only the LinePoint1–LinePoint2 window onto GG. The same margins are used as
        ''' in HQPNew_.
        ''' </summary>
        Public Sub HQP_1(ByVal GG As Graphics) ''在GG上画棋盘

            ' For 19 lines the ruled area ends at 18.6·Ge, so it fits inside this 20·Ge bitmap.
            Dim n As Integer = Ge * 20
            Dim Pic As Image
            Pic = New Bitmap(n, n)
            Dim G As Graphics
            G = Graphics.FromImage(Pic)
            '-----------------------------下3行列改变x y 使棋盘左上角到0，0
            '----- Ge是一个方格的宽度（指线交叉点）Hqp函数画的是棋盘x,y是棋盘点
            '不是图片像素，所以要转换x y即LinePoint1 
            Dim ListN As Integer = 棋盘大小 - 1


            ' Fixed 0.6·Ge margin, rounded to Integer. This method does not read Left/Top.
            Dim xx As Integer = 0.6 * Ge       'Left
            Dim yy As Integer = 0.6 * Ge
            ' Pen width grows with Ge: Ge=54 gives 54/80+1 = 1.675. Below Ge 20 the width is 1,
            ' and from 20 to 39 it is scaled by 0.9 (Ge=30 gives about 1.24).
            Dim Gs As Single  '笔的大小
            Gs = Ge / 80 + 1
            If Ge < 20 Then
                Gs = 1
            ElseIf Ge < 40 Then
                Gs *= 0.9
            Else
                Gs = Gs
            End If
            ' The same spacing formula as Hqp, with xx in place of Left.
            Dim szsc As Single = (GetZsize() - xx * 2) / ListN / 25 '比例系数
            Dim mba, mbb As Pen
            mbb = New Pen(Color.Black, Gs)
            Dim i As UInteger
            For i = 1 To 棋盘大小 '为了棋盘在Ge>40 起点<=40黑色比较小，人大时放粗些
                G.DrawLine(mbb, xx, (i - 1) * 25 * szsc + yy, (25) * ListN * szsc + xx, (i - 1) * 25 * szsc + yy)
            Next
            For i = 1 To 棋盘大小
                G.DrawLine(mbb, (i - 1) * 25 * szsc + xx, yy, (i - 1) * 25 * szsc + xx, (ListN) * 25 * szsc + yy)
            Next
            ' Above Ge 40 the border pen is 2·1.25·Gs, which is about 4.2 pixels at Ge=54.
            If Ge > 40 Then Gs *= 1.25
            mbb = New Pen(Color.Black, 2 * Gs)
            G.DrawRectangle(mbb, xx, yy, (ListN) * 25 * szsc, (ListN) * 25 * szsc)
            '-----------------------------------
            Dim xw(20) As Integer   '【1】；没有使用，从1到9，10，11，12，13，14，15，16，17
            Dim yw(20) As Integer   ' 星点坐标图  从左上到下角 右上到左下 
            '-----边  中心点
            '   _  _  _
            '   _  _  _
            '   _  _  _
            'PP3返回星位数量
            Dim PP3 As Integer = 带回星位(xw, yw, 棋盘大小)
            Dim ik As Integer
            For ik = 1 To PP3

                Dim LipX, LipY As UInteger
                LipX = (xw(ik) - 1) * 25 * szsc + xx
                LipY = (yw(ik) - 1) * 25 * szsc + yy
                Dim mypen As Pen
                mypen = Pens.Black
                G.FillEllipse(Brushes.Black, LipX - 3 * szsc, LipY - 3 * szsc, 6 * szsc, 6 * szsc)
            Next

            ' Each corner becomes the top-left of the Ge square around its intersection. p1 then
            ' moves out by 0.1·Ge and p2 by 1.1·Ge, so the crop includes a margin and the full
            ' last square.
            Dim p1, p2 As Point
            p1 = New Point((LinePoint1.X - 1) * Ge + xx - Ge / 2, (LinePoint1.Y - 1) * Ge + yy - Ge / 2)   '使棋盘变为只棋子的大小
            p2 = New Point((LinePoint2.X - 1) * Ge + xx - Ge / 2, (LinePoint2.Y - 1) * Ge + yy - Ge / 2)
            ' Clamped at 0 because the first line sits only 0.6·Ge in, and 0.5·Ge + 0.1·Ge reaches
            ' the image edge. Ge=50 and column 1 give 30 − 25 − 5 = 0.
            p1.X = p1.X - 0.1 * Ge : p1.Y = p1.Y - 0.1 * Ge
            If p1.X < 0 Then p1.X = 0
            If p1.Y < 0 Then p1.Y = 0
            p2.X = p2.X + 1.1 * Ge : p2.Y = p2.Y + 1.1 * Ge
            Dim ww, hh As UInteger

            '贴到另一个图上
            ww = CUInt(p2.X - p1.X) : hh = CUInt(p2.Y - p1.Y)
            ' The crop lands at 边距 shifted back by the margin xx. Width and height are p2 − p1 for
            ' both the source and destination rectangles, so nothing is scaled.
            GG.DrawImage(Pic, New Rectangle(边距.X - xx, 边距.Y - yy, p2.X - p1.X, p2.Y - p1.Y), New Rectangle(p1.X, p1.Y, p2.X - p1.X, p2.Y - p1.Y), GraphicsUnit.Pixel)
            G.Dispose() : Pic.Dispose()
        End Sub
        ''' <summary>
        ''' Counts cells with a positive code over indexes 1..19 in both dimensions. Only numbered
        ''' stones (codes 1..1999 in 画一子) are counted; negative codes are not. More than 100 such
        ''' cells returns False; 100 or fewer returns True.
        ''' </summary>
        Public Function 智能判断是否用粗体_(ByVal G(,) As Integer) As Boolean '判断棋盘是否有70%有子，以粗体显示
            Dim iCount As Integer = 0
            ' The array must allow index 19 in both dimensions.
            For i4 As Integer = 1 To 19
                For i2 As Integer = 1 To 19
                    If G(i4, i2) > 0 Then
                        iCount += 1
                    End If
                Next
            Next
            If iCount > 100 Then
                Return False
            Else
                Return True
            End If


        End Function
        ''' <summary>
        ''' Sets P.Image from the background bitmap, rules lines onto 原图, then either draws the
        ''' whole board on P or copies only the window from 原图. Finally it resizes P to fit what was
        ''' drawn. H删子 depends on the lines this leaves on 原图.
        ''' </summary>
        Public Sub HQPNew_(ByVal P As PictureBox) ' p=大图片  '这时GG已经是画好一定的一个棋盘图了
            ' The copy is passed to the Tu helpers with Ge·20, and the copy itself is disposed
            ' afterwards.
            Dim L As New Bitmap(棋盘图)
            P.Image = Tu.放大方形体宽(Tu.放大方形体高(L, Ge * 20), Ge * 20)  '取得了P图片
            L.Dispose()

            Dim QWHQP As Graphics
            ' Lines go on 原图 first so that later erasing by H删子 restores lined squares.
            QWHQP = Graphics.FromImage(原图)
            Hqp(QWHQP) '画好了棋盘线 是一个整版的棋盘
            Dim g As Graphics
            ' A full-board window takes a short path: lines are drawn straight onto P.Image, and P
            ' becomes GetZsize square.
            If LinePoint1.X = 1 And LinePoint1.Y = 1 And LinePoint2.X = 棋盘大小 And LinePoint2.Y = 棋盘大小 Then
                '要画的是整版的棋盘 
                P.Size = New Point(GetZsize, GetZsize) ' 因为P是空的 root图片
                g = Graphics.FromImage(P.Image)  '大图片
                Hqp(g)  '大图片上画棋盘线
                QWHQP.Dispose() : g.Dispose()
                Exit Sub
            End If
            '要画的是板块
            Hqp(QWHQP)  ' 是整版的 -----------以上画出了一个 WHQP的整版棋盘，下面是要训练棋盘部分
            ' Crop corners come from 棋盘PointTo像素Point, so they follow is图形棋盘. When it is False,
            ' the crop is based on 边距 while 原图 is ruled from Left/Top.
            Dim p1, p2 As Point
            p1 = 棋盘PointTo像素Point(LinePoint1)
            p2 = 棋盘PointTo像素Point(LinePoint2)
            ' Same margins as HQP_1. Ge=50, Left=30 and window (1,1)–(10,10) give p1 = (0,0) and
            ' p2 = (510,510), a 510-pixel crop.
            p1.X -= 0.1 * Ge : p1.Y -= 0.1 * Ge
            If p1.X < 0 Then p1.X = 0
            If p1.Y < 0 Then p1.Y = 0
            p2.X += 1.1 * Ge : p2.Y += 1.1 * Ge
            Dim ww, hh As UInteger
            ww = p2.X - p1.X : hh = p2.Y - p1.Y
            Dim DFS As Graphics
            Dim B As Size
            DFS = Graphics.FromImage(P.Image)
            ' Copies the window out of 原图 to the top-left of P.Image at 1:1 scale, over the
            ' background placed there earlier.
            DFS.DrawImage(原图, New Rectangle(0, 0, p2.X - p1.X, p2.Y - p1.Y), New Rectangle(p1.X, p1.Y, p2.X - p1.X, p2.Y - p1.Y), GraphicsUnit.Pixel)
            QWHQP.Dispose() : DFS.Dispose()

            B = New Point(ww, hh)
            ' The control shrinks to the crop so only the window shows.
            P.Size = B
        End Sub
        ''' <summary>
        ''' Inverse of 棋盘PointTo像素Point's intersection grid: it maps a pixel to the nearest line
        ''' index on each axis, using Left/Top even when is图形棋盘 is False.
        ''' </summary>
        Public Function 像素PointTo棋盘Point(ByVal Pp As Point) As Point

            Dim Pa, Pc As New Point(1, 1)
            Dim a, b As Single
            a = (Pp.X - Left) / Ge + 1
            b = (Pp.Y - Top) / Ge + 1
            Dim aa, bb As Long
            ' \ truncates the offset to whole cells, and the check below adds 1 when the fraction
            ' is above 0.5. Ge=54 and Left=32 give X=100 → 1.26 cells → 2, and X=120 → 1.63 cells
            ' → 3.
            aa = (Pp.X - Left) \ Ge + 1
            bb = (Pp.Y - Top) \ Ge + 1
            Pa.X = aa : If a - aa > 0.5 Then Pa.X += 1
            Pa.Y = bb : If b - bb > 0.5 Then Pa.Y += 1
            Return Pa

        End Function
        ''' <summary>
        ''' Returns the top-left of the Ge square centred on intersection p, in full-board pixels.
        ''' Ge=54, Left=32 and p=(4,4) give 3·54 + 32 − 27 = 167 on each axis.
        ''' </summary>
        Public Function 棋盘PointTo像素Point(ByVal p As Point) As Point
            Dim 结果 As New Point(1, 1)
            ' Graphic boards count from Left/Top; otherwise the origin is 边距.
            If is图形棋盘 Then
                结果.X = (p.X - 1) * Ge + Left - Ge / 2  '项目中的玩家使用的是缩略图 Left*0.5是要变化的
                结果.Y = (p.Y - 1) * Ge + Top - Ge / 2
            Else
                结果.X = (p.X - 1) * Ge + 边距.X - Ge / 2  '项目中的玩家使用的是缩略图 Left*0.5是要变化的
                结果.Y = (p.Y - 1) * Ge + 边距.Y - Ge / 2
            End If
            Return 结果
        End Function
        ''' <summary>
        ''' Turns a board point counted from the window's corner into a full-board point: with
        ''' LinePoint1 = (5,3), (1,1) becomes (5,3).
        ''' </summary>
        Public Function 切割棋盘Point全棋盘Point_(ByVal p As Point) As Point  '主棋盘全部所有子转换为LinePoint左上的子
            Dim new_point As Point = New Point(1, 1)
            new_point.X = p.X + LinePoint1.X - 1
            new_point.Y = p.Y + LinePoint1.Y - 1
            Return new_point
        End Function
        ''' <summary>
        ''' Inverse of 全像素Point切割像素Point: it adds the window's pixel offset of (LinePoint1 − 1)·Ge,
        ''' which is 216 on X for LinePoint1.X = 5 and Ge = 54.
        ''' </summary>
        Public Function 切割像素Point全像素Point(ByVal p As Point) As Point '点的转换
            Dim new_point As Point = New Point(1, 1)
            new_point.X = (p.X + (LinePoint1.X - 1) * Ge)
            new_point.Y = (p.Y + (LinePoint1.Y - 1) * Ge)
            Return new_point
        End Function
        ''' <summary>
        ''' Subtracts the window's pixel offset so that full-board pixels land in the cropped image
        ''' that HQPNew_ produced.
        ''' </summary>
        Public Function 全像素Point切割像素Point(ByVal p As Point) As Point
            Dim new_point As Point = New Point(1, 1)
            new_point.X = (p.X - (LinePoint1.X - 1) * Ge)
            new_point.Y = (p.Y - (LinePoint1.Y - 1) * Ge)
            Return new_point
        End Function
        ''' <summary>
        ''' Erases a cell by copying the matching Ge square from 原图 over it. gwz is where the square
        ''' sits in the cropped image, and pp is where it sits in the full-board 原图. Lines appear
        ''' only if HQPNew_ has already ruled 原图.
        ''' </summary>
        Public Sub H删子(ByVal p As Point, ByVal G As Graphics)  '删子，当DYN=0 截图
            Dim gwz As Point = 全像素Point切割像素Point(棋盘PointTo像素Point(p))
            Dim pp As Point = 切割像素Point全像素Point(gwz)
            ' The source and destination are both Ge square, so the patch is copied at 1:1 and any
            ' stone, number or mark drawn in that square is covered.
            G.DrawImage(原图, New Rectangle(gwz.X, gwz.Y, Ge, Ge), New Rectangle(pp.X, pp.Y, Ge, Ge), GraphicsUnit.Pixel)
        End Sub
        ''' <summary>
        ''' Every face method draws its bitmap inset by 1 pixel into a (Ge−1) square over the stone.
        ''' The source rectangle uses the image width for both sides, so only the top square part of
        ''' the image is used.
        ''' </summary>
        Public Sub H黑笑(ByVal p As Point, ByVal G As Graphics)  '画一笑脸
            Dim gwz As Point = 智能计算p(p)

            Dim w, h As Integer
            w = 黑笑脸图.Width

            ' Face methods are drawn after H黑子 or H白子 in 画一子 and rely on that call order to
            ' overlay the stone.
            G.DrawImage(黑笑脸图, New Rectangle(gwz.X + 1, gwz.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
        End Sub
        Public Sub H黑沮丧(ByVal p As Point, ByVal G As Graphics)  '画一笑脸
            Dim gwz As Point = 智能计算p(p)

            Dim w, h As Integer
            w = My.Resources.黑沮丧.Width
            G.DrawImage(My.Resources.黑沮丧, New Rectangle(gwz.X + 1, gwz.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
        End Sub
        Public Sub H白沮丧(ByVal p As Point, ByVal G As Graphics)  '画一笑脸
            Dim gwz As Point = 智能计算p(p)

            Dim w, h As Integer
            w = My.Resources.白沮丧.Width
            G.DrawImage(My.Resources.白沮丧, New Rectangle(gwz.X + 1, gwz.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
        End Sub
        Public Sub H黑哭(ByVal p As Point, ByVal G As Graphics)  '画一笑脸
            Dim gwz As Point = 智能计算p(p)

            Dim w, h As Integer
            w = My.Resources.黑大哭.Width
            G.DrawImage(My.Resources.黑大哭, New Rectangle(gwz.X + 1, gwz.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
        End Sub
        Public Sub H白哭(ByVal p As Point, ByVal G As Graphics)  '画一笑脸
            Dim gwz As Point = 智能计算p(p)

            Dim w, h As Integer
            w = My.Resources.白大哭.Width
            G.DrawImage(My.Resources.白大哭, New Rectangle(gwz.X + 1, gwz.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
        End Sub
        Public Sub H白笑(ByVal p As Point, ByVal G As Graphics)  '画一笑脸
            Dim gwz As Point = 智能计算p(p)

            Dim w, h As Integer
            w = 白笑脸图.Width
            G.DrawImage(白笑脸图, New Rectangle(gwz.X + 1, gwz.Y + 1, Ge - 1, Ge - 1), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
        End Sub
        ''' <summary>
        ''' Draws a black stone filling the Ge square centred on intersection p. Out-of-range p is
        ''' treated as a pixel position by 智能计算p.
        ''' </summary>
        Public Sub H黑子(ByVal p As Point, ByVal G As Graphics)  '画黑子 左上X,Y
            Dim gwz As Point = 智能计算p(p)
            Dim w, h As Integer
            ' With images, the whole bitmap square is scaled to Ge; otherwise a black disc gets a
            ' white outline.
            If is图形棋子 Then
                w = 黑子图.Width
                G.DrawImage(黑子图, New Rectangle(gwz.X, gwz.Y, Ge, Ge), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
            Else
                ' Outline width is Ge/80+1, so Ge=54 gives about 1.68.
                Dim Gs As Single = Ge / 80 + 1 '棋子线粗 '47
                G.FillEllipse(Brushes.Black, gwz.X, gwz.Y, Ge - 1, Ge - 1)
                Dim bb As New Pen(Color.White, Gs)
                G.DrawEllipse(bb, gwz.X, gwz.Y, Ge - 1, Ge - 1)

            End If
        End Sub
        ''' <summary>
        ''' Same as H黑子 but shifted half a cell right and down, so the stone centres on the middle
        ''' of the square between four intersections.
        ''' </summary>
        Public Sub H黑子_格(ByVal p As Point, ByVal G As Graphics)  '
            Dim gwz As Point = 智能计算p(p)
            ' The half-cell offset is added after conversion, so out-of-range pixel points are
            ' shifted as well.
            gwz.X += Ge * 0.5
            gwz.Y += Ge * 0.5
            Dim w, h As Integer
            If is图形棋子 Then
                w = 黑子图.Width
                G.DrawImage(黑子图, New Rectangle(gwz.X, gwz.Y, Ge, Ge), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
            Else
                Dim Gs As Single = Ge / 80 + 1 '棋子线粗 '47
                G.FillEllipse(Brushes.Black, gwz.X, gwz.Y, Ge - 1, Ge - 1)
                Dim bb As New Pen(Color.White, Gs)
                G.DrawEllipse(bb, gwz.X, gwz.Y, Ge - 1, Ge - 1)

            End If
        End Sub
        ''' <summary>
        ''' Shifted half a cell down only, so the stone centres midway between two vertically
        ''' adjacent intersections.
        ''' </summary>
        Public Sub H黑子_线(ByVal p As Point, ByVal G As Graphics)  '
            Dim gwz As Point = 智能计算p(p)
            ' X is unchanged, so the stone stays on the vertical line through p.
            gwz.Y += Ge * 0.5
            Dim w, h As Integer
            If is图形棋子 Then
                w = 黑子图.Width
                G.DrawImage(黑子图, New Rectangle(gwz.X, gwz.Y, Ge, Ge), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
            Else
                Dim Gs As Single = Ge / 80 + 1 '棋子线粗 '47
                G.FillEllipse(Brushes.Black, gwz.X, gwz.Y, Ge - 1, Ge - 1)
                Dim bb As New Pen(Color.White, Gs)
                G.DrawEllipse(bb, gwz.X, gwz.Y, Ge - 1, Ge - 1)

            End If
        End Sub
        ''' <summary>
        ''' White counterpart of H黑子: a white disc with a black outline when images are off.
        ''' </summary>
        Public Sub H白子(ByVal p As Point, ByVal G As Graphics)  '画白子
            Dim gwz As Point = 智能计算p(p)
            Dim w, h As Integer
            If is图形棋子 Then
                w = 白子图.Width
                G.DrawImage(白子图, New Rectangle(gwz.X, gwz.Y, Ge, Ge), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
            Else
                Dim Gs As Single = Ge / 80 + 1 '棋子线粗 '47
                G.FillEllipse(Brushes.White, gwz.X, gwz.Y, Ge - 1, Ge - 1)
                Dim bb As New Pen(Color.Black, Gs)
                G.DrawEllipse(bb, gwz.X, gwz.Y, Ge - 1, Ge - 1)

            End If
        End Sub
        ''' <summary>
        ''' White counterpart of H黑子_格, offset half a cell on both axes.
        ''' </summary>
        Public Sub H白子_格(ByVal p As Point, ByVal G As Graphics)  '画白子
            Dim gwz As Point = 智能计算p(p)
            gwz.X += Ge * 0.5
            gwz.Y += Ge * 0.5
            Dim w, h As Integer
            If is图形棋子 Then
                w = 白子图.Width
                G.DrawImage(白子图, New Rectangle(gwz.X, gwz.Y, Ge, Ge), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
            Else
                Dim Gs As Single = Ge / 80 + 1 '棋子线粗 '47
                G.FillEllipse(Brushes.White, gwz.X, gwz.Y, Ge - 1, Ge - 1)
                Dim bb As New Pen(Color.Black, Gs)
                G.DrawEllipse(bb, gwz.X, gwz.Y, Ge - 1, Ge - 1)

            End If
        End Sub
        ''' <summary>
        ''' White counterpart of H黑子_线, offset half a cell down.
        ''' </summary>
        Public Sub H白子_线(ByVal p As Point, ByVal G As Graphics)  '画白子
            Dim gwz As Point = 智能计算p(p)
            gwz.Y += Ge * 0.5
            Dim w, h As Integer
            If is图形棋子 Then
                w = 白子图.Width
                G.DrawImage(白子图, New Rectangle(gwz.X, gwz.Y, Ge, Ge), New Rectangle(0, 0, w, w), GraphicsUnit.Pixel)
            Else
                Dim Gs As Single = Ge / 80 + 1 '棋子线粗 '47
                G.FillEllipse(Brushes.White, gwz.X, gwz.Y, Ge - 1, Ge - 1)
                Dim bb As New Pen(Color.Black, Gs)
                G.DrawEllipse(bb, gwz.X, gwz.Y, Ge - 1, Ge - 1)

            End If
        End Sub
        ''' <summary>
        ''' Centres the text sz in the Ge square for p. HB = 1 gives white text for black stones;
        ''' any other value gives black text. The font size depends on text length, Is小字体 and a
        ''' per-length adjustment in MyQjMr.
        ''' </summary>
        Public Sub H数字(ByVal P As Point, ByVal sz As String, ByVal HB As Integer, ByRef g As Graphics)  '左上角点
            ' 在1-255的数字内,以及自定义少数的汉字
            Dim gwz As Point = 智能计算p(P)
            Dim mbb As SolidBrush
            mbb = New SolidBrush(Color.White) '数字的颜色
            ' The white brush made just before is replaced in both branches; only the brush chosen
            ' here is disposed at the end.
            If HB = 1 Then
                mbb = New SolidBrush(Color.White)
            Else
                mbb = New SolidBrush(Color.Black)

            End If

            Dim Gs As Single = CSng(Ge * 0.1)      '象素
            'hb=1 子黑大小 56-10=46 ,=42
            'hb=-1 子白大小 48-6=42,=42
            Dim a As Integer = sz.Length '1,2,3个字
            ' Only lengths 1, 2 and 3 draw anything. An empty or longer string matches no case and
            ' leaves the cell unchanged.
            Select Case a
                ' One character: Ge=54 with the adjustment at 0 gives 54/3.8·2 ≈ 28.4 points when
                ' Is小字体 is set, otherwise 54/4.5·2 = 24. Set, it gives the larger font.
                Case 1
                    Dim fsize As Single
                    If Is小字体 Then
                        fsize = Ge / 3.8 * (2 + MyQjMr.默认1调整n * 0.1)
                    Else
                        fsize = Ge / 4.5 * (2 + MyQjMr.默认1调整n * 0.1)
                    End If
                    Dim fff As Font
                    If Is数字加粗 Then
                        fff = New Font("宋体", fsize, FontStyle.Bold)     ' "楷体" 衬线字体 mm ,14,, 新宋体 无衬线 黑体
                    Else
                        fff = New Font("宋体", fsize)     ' "楷体" 衬线字体 mm ,14,, 新宋体 无衬线 黑体

                    End If
                    Dim S As SizeF
                    S = g.MeasureString(sz, fff)
                    Dim gwz2 As Point
                    ' Centring uses the measured string size, so the text box can be larger than
                    ' Ge and go past the cell.
                    gwz2 = New Point((Ge - S.Width) / 2, (Ge - S.Height) / 2)
                    Dim r As RectangleF
                    r = New RectangleF(gwz.X + gwz2.X, gwz.Y + gwz2.Y, S.Width, S.Height)
                    g.DrawString(sz, fff, mbb, r)
                    fff.Dispose()

                ' Two characters use divisors 5 and 6, so Ge=54 gives 21.6 or 18 points before
                ' adjustment.
                Case 2
                    Dim fsize As Single
                    If Is小字体 Then
                        fsize = Ge / 5 * (2 + MyQjMr.默认11调整n * 0.1)
                    Else
                        fsize = Ge / 6 * (2 + MyQjMr.默认11调整n * 0.1)
                    End If
                    Dim fff As Font
                    If Is数字加粗 Then
                        fff = New Font("宋体", fsize, FontStyle.Bold)     ' "楷体" 衬线字体 mm ,14,, 新宋体 无衬线 黑体
                    Else
                        fff = New Font("宋体", fsize)     ' "楷体" 衬线字体 mm ,14,, 新宋体 无衬线 黑体

                    End If
                    Dim S As SizeF
                    S = g.MeasureString(sz, fff)
                    Dim gwz2 As Point
                    gwz2 = New Point((Ge - S.Width) / 2, (Ge - S.Height) / 2)
                    Dim r As RectangleF
                    r = New RectangleF(gwz.X + gwz2.X, gwz.Y + gwz2.Y, S.Width, S.Height)
                    g.DrawString(sz, fff, mbb, r)
                    fff.Dispose()

                ' Three characters use divisors 5.7 and 7, so Ge=54 gives about 18.9 or 15.4
                ' points before adjustment.
                Case 3
                    Dim fsize As Single
                    If Is小字体 Then
                        fsize = Ge / 5.7 * (2 + MyQjMr.默认111调整n * 0.1)
                    Else
                        fsize = Ge / 7 * (2 + MyQjMr.默认111调整n * 0.1)
                    End If
                    Dim fff As Font
                    If Is数字加粗 Then
                        fff = New Font("宋体", fsize, FontStyle.Bold)     ' "楷体" 衬线字体 mm ,14,, 新宋体 无衬线 黑体
                    Else
                        fff = New Font("宋体", fsize)     ' "楷体" 衬线字体 mm ,14,, 新宋体 无衬线 黑体

                    End If
                    Dim S As SizeF
                    S = g.MeasureString(sz, fff)
                    Dim gwz2 As Point
                    gwz2 = New Point((Ge - S.Width) / 2, (Ge - S.Height) / 2)
                    Dim r As RectangleF
                    r = New RectangleF(gwz.X + gwz2.X, gwz.Y + gwz2.Y, S.Width, S.Height)
                    g.DrawString(sz, fff, mbb, r)
                    fff.Dispose()

            End Select
            mbb.Dispose()

        End Sub
        ''' <summary>
        ''' Gives the top-left of the drawing square for P in the cropped image. If either
        ''' coordinate is below 0 or above 19, the whole point is returned unchanged and used as a
        ''' pixel position, so a drawing can be placed off the board.
        ''' </summary>
        Private Function 智能计算p(ByVal P As Point) As Point
            Dim gwz As Point '   
            ' The limit is 19 whatever 棋盘大小 is, and 0 counts as a board coordinate.
            If P.X < 0 Or P.Y < 0 Or P.X > 19 Or P.Y > 19 Then
                智能计算p = P  '新加的，为了画棋盘外的子
            Else
                gwz = 全像素Point切割像素Point(棋盘PointTo像素Point(P))
                智能计算p = gwz
            End If
        End Function
        ''' <summary>
        ''' Like 智能计算p but returns the intersection centre, for polygon vertices. Out-of-range
        ''' points are again returned as pixels, without the half-cell shift.
        ''' </summary>
        Private Function 智能计算p_(ByVal P As Point) As Point
            Dim gwz As Point   '黑空心三角 * , -1=黑大子 -日文 
            Dim z As New Point(0, 0)
            '14 ,15, 16, 17,18
            If P.X < 0 Or P.Y < 0 Or P.X > 19 Or P.Y > 19 Then
                智能计算p_ = P  '新加的，为了画棋盘外的子
            Else
                z = 全像素Point切割像素Point(棋盘PointTo像素Point(P))
                ' Adds half a cell to the top-left to reach the centre.
                z.X = (z.X + Ge * 0.5)
                z.Y = (z.Y + Ge * 0.5)
                智能计算p_ = z
            End If

        End Function
        ''' <summary>
        ''' Draws a small red upward triangle near the top of p's square. Its vertices are (6,1),
        ''' (3,5) and (9,5) in units of Ge/10, so Ge=50 gives (30,5), (15,25) and (45,25) before the
        ''' shift below.
        ''' </summary>
        Public Sub H光标(ByVal p As Point, ByRef g As Graphics) 'Paint使用一闪一闪  △
            Dim gwz As Point = 智能计算p(p)
            Dim Gs As Single = (Ge * 0.1) ' mm,14,, 新宋体 无衬线 黑体

            Dim myb As Brush = Brushes.Red

            ' Point holds Integers, so each scaled vertex is rounded.
            Dim MyPoints(0 To 2) As System.Drawing.Point ' x=0,7,13, 新宋体 无衬线 黑体
            MyPoints(0).X = (Gs * 6)
            MyPoints(0).Y = (Gs * 1)
            MyPoints(1).X = (Gs * 3)
            MyPoints(1).Y = (Gs * 5)
            MyPoints(2).X = (Gs * 9)
            MyPoints(2).Y = (Gs * 5)
            For i As Integer = 0 To 2
                ' Moves the triangle to the cell and lifts it by 0.2 units (1 pixel at Ge=50).
                MyPoints(i).X += (gwz.X - Gs * 0)
                MyPoints(i).Y += gwz.Y - Gs * 0.2
            Next
            g.FillPolygon(myb, MyPoints)
        End Sub
        ''' <summary>
        ''' Joins the centres of C's points, read from index 1 to Zs, into a closed red polygon. Isx
        ''' draws an outline with a pen of width Ge/50+1; otherwise the polygon is filled. Fewer
        ''' than 2 points draws nothing.
        ''' </summary>
        Public Sub H线(ByVal C As 纯棋串, ByRef g As Graphics, ByVal Isx As Boolean)  '
            If C.Zs >= 2 Then

                Dim MyPoints(0 To C.Zs - 1) As Point
                For i As Integer = 1 To C.Zs
                    MyPoints(i - 1) = 智能计算p_(New Point(C.X(i), C.Y(i)))
                Next

                Dim MyB As Brush = Brushes.Red

                ' DrawPolygon closes the shape, so two points give a single line segment drawn
                ' back and forth.
                If Isx Then
                    Dim szc As Single = Ge / 50 + 1
                    Dim PenA As New Pen(Color.Red, szc)
                    g.DrawPolygon(PenA, MyPoints)
                Else
                    g.FillPolygon(MyB, MyPoints)
                End If

            End If
        End Sub
        ''' <summary>
        ''' Draws mark number Mode in p's square using brush B, with shapes measured in units of Gs
        ''' = Ge/10 so a cell is 10 units wide. Most modes are enlarged by MyQjMr.符号字体大小. Modes
        ''' outside 1–9 draw nothing.
        ''' </summary>
        Public Sub H记号(ByVal p As Point, ByVal Mode As Integer, ByVal B As Brush, ByVal FB As Brush, ByRef g As Graphics)  '
            Dim gwz As Point = 智能计算p(p)
            Dim Gs As Single = (Ge * 0.1) ' mm,14,, 新宋体 无衬线 黑体
            Select Case Mode  '黑空心三角 * , -1=黑大子 -日文 
                ' Triangle with vertices (5,2), (2,7) and (8,7) in units: Ge=50 gives (25,10),
                ' (10,35) and (40,35) when the size setting is 0.
                Case 1 '14 ,15, 16, 17,18
                    Dim MyPoints(0 To 2) As System.Drawing.Point ' x=0,7,13, 新宋体 无衬线 黑体
                    MyPoints(0).X = (Gs * 5)
                    MyPoints(0).Y = (Gs * 2)
                    MyPoints(1).X = (Gs * 2)
                    MyPoints(1).Y = (Gs * 7)
                    MyPoints(2).X = (Gs * 8)
                    MyPoints(2).Y = (Gs * 7)

                    ' Each size step scales the apex Y and the base corners by 2%, widening the
                    ' triangle and raising its apex.
                    MyPoints(0).Y = MyPoints(0).Y * (1 - MyQjMr.符号字体大小 * 0.02)
                    MyPoints(1).X = MyPoints(1).X * (1 - MyQjMr.符号字体大小 * 0.02)
                    MyPoints(1).Y = MyPoints(1).Y * (1 + MyQjMr.符号字体大小 * 0.02)
                    MyPoints(2).X = MyPoints(2).X * (1 + MyQjMr.符号字体大小 * 0.02)
                    MyPoints(2).Y = MyPoints(2).Y * (1 + MyQjMr.符号字体大小 * 0.02)

                    ' Then the triangle moves back by 1% of a unit per size step so it stays
                    ' roughly centred.
                    For i As Integer = 0 To 2
                        MyPoints(i).X += (gwz.X - MyQjMr.符号字体大小 * 0.01 * Gs)
                        MyPoints(i).Y += gwz.Y - Gs * (MyQjMr.符号字体大小 * 0.01)
                    Next
                    g.FillPolygon(B, MyPoints)
                ' Filled bar starting at (2.5, 3.3) units, 5×3 units at size 0. Each size step
                ' moves the corner 0.1 unit up and left and grows it 0.2 unit in each direction.
                Case 2 '14 ,15, 16, 17,18
                    Dim xx0 As Single = Gs * 2.5  '
                    Dim xx1 As Single = Gs * 3.3 '3.5
                    Dim xxx As Single = Gs * 5 '4
                    Dim xxy As Single = Gs * 3 '3

                    xx0 -= Gs * (MyQjMr.符号字体大小 * 0.1)
                    xx1 -= Gs * (MyQjMr.符号字体大小 * 0.1)
                    xxx += Gs * (MyQjMr.符号字体大小 * 0.2)
                    xxy += Gs * (MyQjMr.符号字体大小 * 0.2)

                    g.FillRectangle(B, New RectangleF(gwz.X + xx0, gwz.Y + xx1, xxx, xxy))
                ' Two filled ellipses, the second at 1.5× the first's offset and 0.65× its size,
                ' both in B.
                Case 3 '--二层 14 ,15, 16, 17,18
                    Dim xxx As Single = Gs * 5  '
                    Dim xxy As Single = Gs * 5 '3.5

                    xxx += Gs * (MyQjMr.符号字体大小 * 0.2)
                    xxy += Gs * (MyQjMr.符号字体大小 * 0.2)
                    ' Centres the outer ellipse in the 10-unit square: Ge=50 and size 0 give (50 −
                    ' 25)\2 = 12, so it spans 12..37.
                    Dim x0 As Single = (Gs * 10 - xxx) \ 2
                    Dim y0 As Single = (Gs * 10 - xxy) \ 2

                    g.FillEllipse(B, New RectangleF(gwz.X + x0, gwz.Y + y0, xxx, xxy))
                    x0 = x0 * 1.5
                    y0 = y0 * 1.5
                    xxx = xxx * 0.65
                    xxy = xxy * 0.65
                    g.FillEllipse(B, New RectangleF(gwz.X + x0, gwz.Y + y0, xxx, xxy))

                ' Two horizontal bars, each 5×1 in a unit xx that grows 4% per size step, at 2.8
                ' and 5.7 units down.
                Case 4 '14 ,15, 16, 17,18

                    Dim xx As Single = Gs * (1 + MyQjMr.符号字体大小 * 0.04) ' 4
                    Dim y0 As Long = gwz.X - (MyQjMr.符号字体大小 * 0.04 * Ge) \ 2
                    Dim YY0 As Long = gwz.Y - (MyQjMr.符号字体大小 * 0.04 * Ge) \ 2
                    g.FillRectangle(B, New RectangleF(y0 + xx * 2.3, YY0 + xx * 2.8, xx * 5, xx * 1)) '下黑条==
                    g.FillRectangle(B, New RectangleF(y0 + xx * 2.3, YY0 + xx * 5.7, xx * 5, xx * 1)) '下黑条==

                ' Two filled four-point strips, a short one down to the bottom joint and a long
                ' one up to the top right, making a tick. The unit grows 5% per size step.
                Case 5 '--- 12345黑空心三角5 * 黑大子-日文+
                    ''记号$5 , $6
                    Dim xx As Point = New Point(Gs * (1 + MyQjMr.符号字体大小 * 0.05), Gs * (1 + MyQjMr.符号字体大小 * 0.05))
                    Dim MyPoints(0 To 3) As System.Drawing.Point ' x=0,7,13, 新宋体 无衬线 黑体
                    MyPoints(0).X = xx.X * 2
                    MyPoints(0).Y = xx.Y * 5
                    MyPoints(1).X = xx.X * 4
                    MyPoints(1).Y = xx.Y * 7
                    MyPoints(2).X = xx.X * 4.5
                    MyPoints(2).Y = xx.Y * 7
                    MyPoints(3).X = xx.X * 2.5
                    MyPoints(3).Y = xx.Y * 4.5
                    For i As Integer = 0 To 3
                        ' \ binds looser than *, so the shift is (size·0.05·Ge)\2: size 2 at Ge=50
                        ' gives 5\2 = 2 pixels up and left.
                        MyPoints(i).X = gwz.X + MyPoints(i).X - MyQjMr.符号字体大小 * 0.05 * Ge \ 2
                        MyPoints(i).Y = gwz.Y + MyPoints(i).Y - MyQjMr.符号字体大小 * 0.05 * Ge \ 2
                    Next
                    g.FillPolygon(B, MyPoints)
                    MyPoints(0).X = xx.X * 4
                    MyPoints(0).Y = xx.Y * 6.5
                    MyPoints(1).X = xx.X * 4.5
                    MyPoints(1).Y = xx.Y * 7
                    MyPoints(2).X = xx.X * 7.5
                    MyPoints(2).Y = xx.Y * 2.5
                    MyPoints(3).X = xx.X * 7
                    MyPoints(3).Y = xx.Y * 2

                    For i As Integer = 0 To 3
                        MyPoints(i).X = gwz.X + MyPoints(i).X - MyQjMr.符号字体大小 * 0.05 * Ge \ 2
                        MyPoints(i).Y = gwz.Y + MyPoints(i).Y - MyQjMr.符号字体大小 * 0.05 * Ge \ 2
                    Next
                    g.FillPolygon(B, MyPoints)



                ' Two crossing diagonal strips forming an X. Each corner is pushed outward along
                ' its own diagonal by (size·0.03·Ge)\2 so the cross grows with the setting.
                Case 6
                    ''记号$7 , $8  x 
                    Dim xx As PointF = New Point(Gs, Gs)
                    Dim MyPoints(0 To 3) As PointF ' x=0,7,13, 新宋体 无衬线 黑体
                    MyPoints(0).X = xx.X * 6.6
                    MyPoints(0).Y = xx.Y * 2.6
                    MyPoints(1).X = xx.X * 2.6
                    MyPoints(1).Y = xx.Y * 6.6
                    MyPoints(2).X = xx.X * 3.3
                    MyPoints(2).Y = xx.Y * 7.3
                    MyPoints(3).X = xx.X * 7.3
                    MyPoints(3).Y = xx.Y * 3.3
                    ' PointF keeps fractions here, unlike the Integer points in modes 1 and 5.
                    MyPoints(0).X = gwz.X + MyPoints(0).X + MyQjMr.符号字体大小 * 0.03 * Ge \ 2 '2.7
                    MyPoints(0).Y = gwz.Y + MyPoints(0).Y - MyQjMr.符号字体大小 * 0.03 * Ge \ 2

                    MyPoints(1).X = gwz.X + MyPoints(1).X - MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    MyPoints(1).Y = gwz.Y + MyPoints(1).Y + MyQjMr.符号字体大小 * 0.03 * Ge \ 2

                    MyPoints(2).X = gwz.X + MyPoints(2).X - MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    MyPoints(2).Y = gwz.Y + MyPoints(2).Y + MyQjMr.符号字体大小 * 0.03 * Ge \ 2


                    MyPoints(3).X = gwz.X + MyPoints(3).X + MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    MyPoints(3).Y = gwz.Y + MyPoints(3).Y - MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    g.FillPolygon(B, MyPoints)

                    MyPoints(0).X = xx.X * 2.6
                    MyPoints(0).Y = xx.Y * 3.3
                    MyPoints(1).X = xx.X * 6.6
                    MyPoints(1).Y = xx.Y * 7.3
                    MyPoints(2).X = xx.X * 7.3
                    MyPoints(2).Y = xx.Y * 6.6
                    MyPoints(3).X = xx.X * 3.3
                    MyPoints(3).Y = xx.Y * 2.6
                    MyPoints(0).X = gwz.X + MyPoints(0).X - MyQjMr.符号字体大小 * 0.03 * Ge \ 2 '2.7
                    MyPoints(0).Y = gwz.Y + MyPoints(0).Y - MyQjMr.符号字体大小 * 0.03 * Ge \ 2

                    MyPoints(1).X = gwz.X + MyPoints(1).X + MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    MyPoints(1).Y = gwz.Y + MyPoints(1).Y + MyQjMr.符号字体大小 * 0.03 * Ge \ 2

                    MyPoints(2).X = gwz.X + MyPoints(2).X + MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    MyPoints(2).Y = gwz.Y + MyPoints(2).Y + MyQjMr.符号字体大小 * 0.03 * Ge \ 2


                    MyPoints(3).X = gwz.X + MyPoints(3).X - MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    MyPoints(3).Y = gwz.Y + MyPoints(3).Y - MyQjMr.符号字体大小 * 0.03 * Ge \ 2
                    g.FillPolygon(B, MyPoints)

                ' Question-mark image inset 2.5 units from the sides and 1.5 from the top when
                ' images are on. Otherwise a bold "?" of Ge/2 points, grown 8% per size step, is
                ' centred in the cell.
                Case 7

                    Dim w, h As Integer
                    Dim Gs2 As Single  '符号大小
                    ' Only the image path ignores the size setting.
                    If is图形棋子 Then
                        w = My.Resources.问号.Width
                        h = My.Resources.问号.Height
                        Gs2 = Ge * 0.1
                        g.DrawImage(My.Resources.问号, New Rectangle(gwz.X + Gs2 * 2.5, gwz.Y + Gs2 * 1.5, Ge - Gs2 * 5, Ge - Gs2 * 3), New Rectangle(0, 0, w, h), GraphicsUnit.Pixel)

                    Else
                        Dim fsize As Single = Ge / 2 '
                        fsize = fsize * (1 + MyQjMr.符号字体大小 * 0.08)
                        Dim fff As New Font("宋体", fsize, FontStyle.Bold)     ' "楷体" 衬线字体 '47
                        Dim S As SizeF
                        S = g.MeasureString("?", fff)
                        Dim gwz2 As Point
                        gwz2 = New Point((Ge - S.Width) / 2, (Ge - S.Height) / 2)

                        Dim r As RectangleF
                        r = New RectangleF(gwz.X + gwz2.X, gwz.Y + gwz2.Y, S.Width, S.Height)
                        g.DrawString("?", fff, B, r)

                    End If

                ' A smaller "?" (Ge/4+1 points, 8% per size step) placed in a fixed box starting
                ' at (2.2, 1) units.
                Case 8
                    Dim Gs2 As Single = Ge * 0.1  '符号大小
                    Dim fsize As Single = Ge / 4 + 1 '
                    fsize = fsize * (1 + MyQjMr.符号字体大小 * 0.08)
                    Dim fff As New Font("宋体", fsize, FontStyle.Bold)     ' "楷体" 衬线字体 '47
                    Dim r As RectangleF
                    r = New RectangleF(gwz.X + Gs2 * 2.2, gwz.Y + Gs2 * 1, Ge - Gs2 * 4, Ge - Gs2 * 1)
                    g.DrawString("?", fff, B, r)
                ' An "*" in a 3×3-unit box starting at (3.5, 3.5) units, so it starts left of
                ' centre and extends down-right.
                Case 9
                    Dim Gs2 As Single = Ge * 0.1  '符号大小
                    Dim fsize As Single = Ge / 4 + 1 '
                    fsize = fsize * (1 + MyQjMr.符号字体大小 * 0.08)
                    Dim fff As New Font("宋体", fsize, FontStyle.Bold)     ' "楷体" 衬线字体 '47
                    Dim r As RectangleF
                    r = New RectangleF(gwz.X + Gs2 * 3.5, gwz.Y + Gs2 * 3.5, Gs2 * 3, Gs2 * 3)
                    g.DrawString("*", fff, B, r)
            End Select

        End Sub
        ''' <summary>
        ''' Whites out a band from 0.2·Ge to 0.8·Ge down across the cell, then writes S on it at
        ''' Ge/4+2 points. The text is crimson on graphic boards and black otherwise.
        ''' </summary>
        Public Sub H2个汉字(ByVal p As Point, ByVal A As Integer, ByRef g As Graphics, ByVal S As String)  '
            Dim gwz As Point = 智能计算p(p)
            Dim Mbb As SolidBrush
            If is图形棋盘 Then
                Mbb = New SolidBrush(Color.Crimson) '数字的颜色
            Else
                Mbb = New SolidBrush(Color.Black) '数字的颜色

            End If
            Dim B As Brush = Brushes.White
            Dim Gs2 As Single = Ge * 0.1 ' 符号大小 H数字 字体

            ' The band is the full cell width, so any line or stone under it is hidden in that
            ' strip.
            Dim r As RectangleF = New RectangleF(gwz.X + Gs2 * 0, gwz.Y + Gs2 * 2, Ge - Gs2 * 0, Ge - Gs2 * 4)
            g.FillRectangle(B, r)
            Dim fsize As Single = Ge / 4 + 2 '
            Dim fff As New Font("宋体", fsize)     ' 符号大小 H数字 字体
            r = New RectangleF(gwz.X + Gs2 * 0.3, gwz.Y + Gs2 * 3, Ge, Ge)
            g.DrawString(S, fff, Mbb, r)

        End Sub
        ''' <summary>
        ''' Covers the middle 0.8·Ge of the cell at pixel position pp so a letter or mark can be
        ''' drawn without lines showing through.
        ''' </summary>
        Private Sub 请空某个的棋盘线(ByVal pp As Point, ByRef g As Graphics)

            ' Plain boards get white.
            If Not is图形棋盘 Then
                g.FillRectangle(Brushes.White, New RectangleF(pp.X + Ge * 0.1, pp.Y + Ge * 0.1, Ge * 0.8, Ge * 0.8))
            Else
                ' Graphic boards get a patch of the unlined 无线原图 taken from (0.8·Ge, 0.8·Ge), so
                ' the wood or colour matches without copying any lines.
                g.DrawImage(无线原图, New Rectangle(pp.X + Ge * 0.1, pp.Y + Ge * 0.1, Ge * 0.8, Ge * 0.8), New Rectangle(Ge * 0.8, Ge * 0.8, Ge * 0.8, Ge * 0.8), GraphicsUnit.Pixel)

            End If

        End Sub
        ''' <summary>
        ''' Draws a letter for code A. Codes −1..−26 give 'A'..'Z' and −27..−52 give 'a'..'z'. The
        ''' cell is cleared first unless MyQjMr.默认Is含线 is set.
        ''' </summary>
        Public Sub H字母(ByVal p As Point, ByVal A As Integer, ByRef g As Graphics)  '
            Dim gwz As Point = 智能计算p(p)
            If Not MyQjMr.默认Is含线 Then
                请空某个的棋盘线(gwz, g)
            End If
            Dim Zn As Char
            ' |A| + 64: −1 → 65 'A', −26 → 90 'Z'.
            If A >= -26 Then
                Zn = Chr(Math.Abs(A) + 64) ' '-3,-21 对于21,20,19,18,17,16,15,14,13,12,11,10,9,8,7,6,5,4,3,2,1 , 
            Else    '   3-21       Abs(A)+69         A+89
                ' |A| + 70: −27 → 97 'a', −52 → 122 'z'.
                Zn = Chr(Math.Abs(A) + 70) ' '-28,-52 对于28个大写A-Z 
            End If

            Dim Mbb As SolidBrush
            If is图形棋盘 Then
                ' Colour index 0–5 picks a fixed colour; any other value gives salmon.
                Select Case MyQjMr.ABC彩色
                    Case 0
                        Mbb = New SolidBrush(Color.Blue)
                    Case 1
                        Mbb = New SolidBrush(Color.Red)
                    Case 2
                        Mbb = New SolidBrush(Color.Black)
                    Case 3
                        Mbb = New SolidBrush(Color.SlateGray)
                    Case 4
                        Mbb = New SolidBrush(Color.HotPink)
                    Case 5
                        Mbb = New SolidBrush(Color.DarkSlateGray)
                    Case Else
                        Mbb = New SolidBrush(Color.Salmon)
                End Select
            Else
                Mbb = New SolidBrush(Color.Black)

            End If
            ' Ge=50 with the size setting at 0 gives 27 points; each step adds 8%.
            Dim fsize As Single = (Ge / 2 + 2) * (1 + MyQjMr.ABC字体大小 * 0.08) '
            Dim fff As New Font("宋体", fsize)     ' "楷体" 衬线字体
            Dim S As SizeF
            S = g.MeasureString(Zn, fff)
            Dim gwz2 As Point
            ' Centred from the measured size, so a wide letter can spill outside the cell.
            gwz2 = New Point((Ge - S.Width) / 2, (Ge - S.Height) / 2)


            Dim r As RectangleF
            r = New RectangleF(gwz.X + gwz2.X, gwz.Y + gwz2.Y, S.Width, S.Height)
            g.DrawString(Zn, fff, Mbb, r)

        End Sub
        ''' <summary>
        ''' These helpers move a pixel point by whole or fractional cells; results are rounded to
        ''' Integer.
        ''' </summary>
        Public Function 像素PointX加(ByVal p As Point, ByVal S As Single) As Point
            Return New Point(p.X + Ge * S, p.Y)
        End Function
        Public Function 像素PointY加(ByVal p As Point, ByVal S As Single) As Point
            Return New Point(p.X, p.Y + Ge * S)
        End Function
        Public Function 像素PointXY加(ByVal p As Point, ByVal SX As Single, ByVal SY As Single) As Point
            Return New Point(p.X + Ge * SX, p.Y + Ge * SY)
        End Function

        ''' <summary>
        ''' Side length of the full board image: (N−1)·Ge between the outer lines plus 0.6·Ge on
        ''' each side, which is (N+0.2)·Ge. For Ge=54 and 19 lines that is 1036.8, rounded to 1037.
        ''' </summary>
        Public Function GetZsize() As Integer
            Return CInt(Ge * (棋盘大小 + 0.2))
        End Function

        ''' <summary>
        ''' Draws whatever code Ls stands for at board point P. The tests run in order and each
        ''' branch exits, so the first match wins, and codes matching no branch draw nothing.
        ''' </summary>
        Public Sub 画一子(ByVal P As Point, ByVal G As Graphics, ByVal Ls As Integer)
            If Ls = 0 Then  '切记，删子和画子或别的 只能切定的去删 必须是本用户的有子区。
                H删子(P, G)
                Exit Sub
            End If
            If Ls = -99 Then
                H黑子(P, G)
                Exit Sub
            End If
            If Ls = -97 Then
                H黑子_格(P, G)
                Exit Sub
            End If
            If Ls = -95 Then
                H黑子_线(P, G)
                Exit Sub
            End If
            If Ls = -100 Then
                H白子(P, G)
                Exit Sub
            End If
            If Ls = -98 Then
                H白子_格(P, G)
                Exit Sub
            End If
            If Ls = -96 Then
                H白子_线(P, G)
                Exit Sub
            End If
            ' 1..999 is a black stone with that number in white. 1000 matches neither range and
            ' draws nothing.
            If Ls > 0 And Ls < 1000 Then
                H黑子(P, G)
                H数字(P, Ls, 1, G)
                Exit Sub
            End If
            ' 1001..1999 is a white stone numbered Ls−1000 in black, so 1037 shows 37.
            If Ls > 1000 And Ls < 2000 Then
                H白子(P, G)
                H数字(P, Ls - 1000, -1, G)
                Exit Sub
            End If
            ' −1..−52 are letters (see H字母). This test comes after the stone codes, and those are
            ' all below −52, so they are never caught here.
            If Ls < 0 And Ls > -53 Then
                H字母(P, Ls, G)
                Exit Sub
            End If
            ' −80..−83 are tested before the −53..−79 range below, which excludes −80 anyway.
            If Ls = -80 Then H2个汉字(P, Ls, G, "黑好") : Exit Sub
            If Ls = -81 Then H2个汉字(P, Ls, G, "白好") : Exit Sub
            If Ls = -82 Then H2个汉字(P, Ls, G, "脱先") : Exit Sub
            If Ls = -83 Then H2个汉字(P, Ls, G, "两分") : Exit Sub
            Dim Mbb As SolidBrush
            ' −53..−66 draw a stone and then its overlay. Even codes are white stones with black
            ' marks, and odd codes are black stones with white marks. −67..−79 enter this block
            ' but match no case, so nothing is drawn.
            If Ls < -52 And Ls > -80 Then '-500' -52,-79
                Select Case Ls
                    Case -53
                        H黑子(P, G)
                        H记号(P, 1, Brushes.White, Brushes.Black, G)
                    Case -54
                        H白子(P, G)
                        H记号(P, 1, Brushes.Black, Brushes.White, G)
                    Case -55
                        H黑子(P, G)
                        H黑笑(P, G)
                    Case -56
                        H白子(P, G)
                        H白笑(P, G)
                    Case -57
                        H黑子(P, G)
                        H黑沮丧(P, G)
                    Case -58
                        H白子(P, G)
                        H白沮丧(P, G)
                    Case -59
                        H黑子(P, G)
                        H黑哭(P, G)
                    Case -60
                        H白子(P, G)
                        H白哭(P, G)
                    Case -61
                        H黑子(P, G)
                        H记号(P, 5, Brushes.White, Brushes.Black, G)
                    Case -62
                        H白子(P, G)
                        H记号(P, 5, Brushes.Black, Brushes.White, G)
                    Case -63
                        H黑子(P, G)
                        H记号(P, 6, Brushes.White, Brushes.Black, G)
                    Case -64
                        H白子(P, G)
                        H记号(P, 6, Brushes.Black, Brushes.White, G)
                    Case -65
                        H黑子(P, G)
                        H记号(P, 7, Brushes.White, Brushes.Black, G)
                    Case -66
                        H白子(P, G)
                        H记号(P, 7, Brushes.Black, Brushes.White, G)
                End Select
                Exit Sub
            End If
            ' The colour is picked for every code that reaches this point, but only the −101..−119
            ' branch uses it.
            Select Case MyQjMr.符号彩色
                Case 0
                    Mbb = New SolidBrush(Color.Red)
                Case 1
                    Mbb = New SolidBrush(Color.Blue)
                Case 2
                    Mbb = New SolidBrush(Color.Black)
                Case 3
                    Mbb = New SolidBrush(Color.SlateGray)
                Case 4
                    Mbb = New SolidBrush(Color.HotPink)
                Case 5
                    Mbb = New SolidBrush(Color.DarkSlateGray)
                Case Else
                    Mbb = New SolidBrush(Color.Salmon)
            End Select
            ' −101..−119 map to mark modes 1..19 (−101 → 1, −109 → 9). Modes above 9 draw nothing
            ' in H记号, though the cell is still cleared first.
            If Ls < -100 And Ls > -120 Then    '-53=黑空心三角 * , -1=黑大子   -101=?   -99
                Dim gwz As Point = 智能计算p(P)
                If Not MyQjMr.默认Is含线 Then
                    请空某个的棋盘线(gwz, G)
                End If
                If is图形棋盘 Then
                    ' Graphic boards use the chosen symbol colour; plain boards always draw marks
                    ' in black.
                    H记号(P, Ls * (-1) - 100, Mbb, Brushes.White, G) '-101 +100=-1    -119 +100=
                Else
                    H记号(P, Ls * (-1) - 100, Brushes.Black, Brushes.White, G)
                End If
            Else
            End If
        End Sub
        ''' <summary>
        ''' Draws every nonzero code in Kgg whose point lies inside the LinePoint1–LinePoint2
        ''' window. The first index is the column and the second the row, both 1..19. Cells outside
        ''' the window and zero cells are skipped, so nothing is erased here.
        ''' </summary>
        Public Sub 打印棋盘上棋子(ByVal Kgg(,) As Integer, ByRef g As Graphics)

            '                        黑和大小
            Dim KGG2(19, 19) As Integer
            Dim P As Point = New Point(0, 0)
            ' Kgg must allow index 19 in both dimensions; index 0 and anything past 19 are never
            ' read.
            For ik As Integer = 1 To 19 '黑子 43.3 - 白子 43.4 = 园玻-140.828  数字48-白子加粗=43.3
                For i As Integer = 1 To 19 '55-10=45    48 -5=43    48-6=42=黑子与数字=39-60
                    KGG2(ik, i) = Kgg(ik, i)
                    If KGG2(ik, i) <> 0 Then
                        ' Inclusive window test on both axes; 画一子 then maps the full-board point
                        ' through 智能计算p into the cropped image.
                        If (ik >= LinePoint1.X And ik <= LinePoint2.X And i >= LinePoint1.Y And i <= LinePoint2.Y) Then
                            P = New Point(ik, i)
                            Me.画一子(P, g, KGG2(ik, i))
                        End If
                    End If
                Next
            Next

        End Sub

    End Class
End Namespace
