' Holds one board diagram as 75 point lists (QP) plus layout settings, and turns it into integer
' code grids that drive drawing and problem display. MeToStr and StrToMe carry the whole state
' through a "$"-separated string, and Copy is a round trip through that string. The 带回… methods
' paint the lists into a caller's 19x19 grid in a fixed order, so later layers win on shared
' points. The redraw methods rebuild MyQP from that grid, so 重画改变 needs one of them to have run
' first. 由鼠标数返回数组下标 maps the same codes back to list indexes for editing.
Imports System.Drawing
Imports System.Windows.Forms

Namespace OBRONO
Public Class 一个棋盘类
    ''' <summary>
    ''' Indexes 1 to 75 are used; Init never fills slot 0, so loops must start at 1.
    ''' </summary>
    Public QP(75) As 纯棋串    '1落子2变化3黑4白5A6B7C8D9E10F11G12H13I14J15K16L17M18N19O20P21Q22R23S24T25U26大死活解题27选择解题28数子型
    Public 备用1 As Integer, 备用2 As Integer
    Public HB, Size As Integer
    Public 起步P As Point, 结束P As Point
    Public 死活解答 As New SH.死活解答类
    Public 选择解答 As New SH.选择解答类
    Public 进入方式 As Short	'1点一子2四角选一大子3原始入口4九子型入口5单后立即变黑白6区域内区域外二变7二白连续二黑连续8二黑连续二白连续
	Public 棋子像素百分比 As Short
	Public 棋盘n As Short
	Public 棋子n As Short
	Public ABC彩色 As Short
	Public 符号彩色 As Short
	Public Location As Point
	Public MyQP As F棋盘
#Region "初始和复盘"
    Sub New()
        Init()
	End Sub
    Sub New(ByVal S As String)
        Init()
        StrToMe(S)
    End Sub
    ''' <summary>
    ''' Gives every list an empty 纯棋串 and sets the defaults. With Size 9 the visible window 起步P..结束P
    ''' covers 1..9 on both axes.
    ''' </summary>
    Sub Init()
        Dim I As Integer
        For I = 1 To 75
            QP(I) = New 纯棋串
        Next

        HB = 1
        进入方式 = 1
        Size = 9
        起步P = New Point(1, 1)
        结束P = New Point(Size, Size)
        棋子像素百分比 = -10
        Location = New Point(0, 0)
    End Sub
    ''' <summary>
    ''' Copies by serialising and parsing again, so the copy shares no list objects with the
    ''' original.
    ''' </summary>
    Function Copy() As 一个棋盘类
        Return New 一个棋盘类(Me.MeToStr)
    End Function
    ''' <summary>
    ''' Writes each setting as a single character offset by 80, so each value must keep Chr(value +
    ''' 80) valid. For example, HB 1 gives "Q", Size 9 gives "Y", and the default pixel percent -10
    ''' gives "F".
    ''' </summary>
    Private Function Get参数串() As String
        Return Chr(HB + 80) & Chr(Size + 80) & Chr(起步P.X + 80) & Chr(起步P.Y + 80) & Chr(结束P.X + 80) & Chr(结束P.Y + 80) & Chr(棋子像素百分比 + 80) & Chr(棋盘n + 80) & Chr(棋子n + 80) &  Chr(ABC彩色 + 80) & Chr(符号彩色 + 80) & Chr(Location.X + 80) & Chr(Location.Y + 80) & Chr(进入方式 + 80) & Chr(备用1 + 80) & Chr(备用2 + 80)
    End Function
    ''' <summary>
    ''' Reverses Get参数串 by fixed position. T must hold at least 16 characters in that same order.
    ''' </summary>
    Private Sub 由串初始参数(ByVal T As String)
        HB = Asc(Mid(T, 1, 1)) - 80
        Size = Asc(Mid(T, 2, 1)) - 80
        起步P.X = Asc(Mid(T, 3, 1)) - 80
        起步P.Y = Asc(Mid(T, 4, 1)) - 80
        结束P.X = Asc(Mid(T, 5, 1)) - 80
        结束P.Y = Asc(Mid(T, 6, 1)) - 80
        棋子像素百分比 = Asc(Mid(T, 7, 1)) - 80
        棋盘n = Asc(Mid(T, 8, 1)) - 80
        棋子n = Asc(Mid(T, 9, 1)) - 80
        ABC彩色 = Asc(Mid(T, 10, 1)) - 80
		符号彩色 = Asc(Mid(T, 11, 1)) - 80
        Location.X = Asc(Mid(T, 12, 1)) - 80
        Location.Y = Asc(Mid(T, 13, 1)) - 80
        进入方式 = Asc(Mid(T, 14, 1)) - 80
        备用1 = Asc(Mid(T, 15, 1)) - 80
        备用2 = Asc(Mid(T, 16, 1)) - 80
    End Sub
    ''' <summary>
    ''' Builds "$" plus the 16 parameter characters, then "$" plus a tag Chr(I + 50) plus the list's
    ''' save string for each non-empty list. List 28 is tagged "N". Because StrToMe splits on "$",
    ''' no parameter or record character may itself be "$".
    ''' </summary>
    Function MeToStr() As String
        Dim 总串, 子总串 As String
        Dim I As Integer

        总串 = "$"
        总串 &= Get参数串()
        子总串 = ""
        ' Refreshes lists 26 and 27 from the answer objects first, so saved strings always reflect
        ' 死活解答 and 选择解答 rather than whatever those slots held.
        QP(26) = 死活解答.合并成一个大串_存盘用()
        QP(27) = 选择解答.合并成一个大串_存盘用()
        ' Empty lists are skipped, so a load leaves them at whatever the instance already held.
        For I = 1 To 75
            If QP(I).Zs > 0 Then
                子总串 = Chr(I + 50) & QP(I).Get存盘串()
                总串 &= "$" & 子总串
            End If
        Next
        Return 总串
    End Function
    ''' <summary>
    ''' Input that does not start with "$" is ignored silently. The method does not clear existing
    ''' lists, so it expects a freshly initialised instance, as the constructor gives.
    ''' </summary>
    Sub StrToMe(ByVal T As String)
        If Mid(T, 1, 1) <> "$" Then Exit Sub
        T = Mid(T, 2)

        Dim Z() As String
        ReDim Z(101)
        Dim I, K As Integer
        ' Splits on character 36 ("$"). Z(1) receives the parameters, the records start at Z(2),
        ' and K receives the piece count.
        Call Yu.Str.分割字符串(T, Z, K, 36)
        Call 由串初始参数(Z(1))
        ' A VB For evaluates its upper bound once, so reusing K below as the list index does not
        ' change how many records are read.
        For I = 2 To K
            K = Asc(Mid(Z(I), 1, 1)) - 50
            QP(K).由存盘串初始化(Mid(Z(I), 2))
        Next
        死活解答.由大棋串初始化(QP(26))
        选择解答.由大棋串初始化(QP(27))
	End Sub
	''' <summary>
	''' Returns the code the next numbered move in list 28 would get, by colour parity.
	''' </summary>
	Function 下一手数子() As Integer
		Return 换算黑白数字(QP(28).Zs + 1)
	End Function
#End Region
#Region "带回棋盘Kgg等一批Sub"  '输入需要的记录，采用传地址的办法实现
    ''' <summary>
    ''' The array is a reference type, so writes land in the caller's grid. Cells no list touches
    ''' keep their old value, so callers pass a fresh all-zero array. Stones are painted first, and
    ''' letters, marks and numbers overwrite them afterwards.
    ''' </summary>
    Sub 带回棋盘Kgg(ByVal Kgg(,) As Integer)
        Dim I, K As Integer
        For I = 1 To QP(3).Zs
            Kgg(QP(3).X(I), QP(3).Y(I)) = -99
        Next
        For I = 1 To QP(4).Zs
            Kgg(QP(4).X(I), QP(4).Y(I)) = -100
        Next

        For I = 1 To QP(74).Zs
            Kgg(QP(74).X(I), QP(74).Y(I)) = -97
        Next
        For I = 1 To QP(75).Zs
            Kgg(QP(75).X(I), QP(75).Y(I)) = -98
        Next
        For I = 1 To QP(72).Zs
            Kgg(QP(72).X(I), QP(72).Y(I)) = -95
        Next
        For I = 1 To QP(73).Zs
            Kgg(QP(73).X(I), QP(73).Y(I)) = -96
        Next

        ' Letters are coded -1, -2, … by their order in list 2, so the third letter is -3.
        For I = 1 To QP(2).Zs
            Kgg(QP(2).X(I), QP(2).Y(I)) = I * -1
        Next
        ' Lists 5 to 18 become -53 to -66. Lists 19 to 25 become -101 to -107 below.
        For K = 1 To 14
            For I = 1 To QP(K + 4).Zs
                Kgg(QP(K + 4).X(I), QP(K + 4).Y(I)) = -52 - K
            Next
        Next
        For K = 1 To 7
            For I = 1 To QP(K + 18).Zs
                Kgg(QP(K + 18).X(I), QP(K + 18).Y(I)) = -100 - K
            Next
        Next
        ' Numbered moves go last, so a number hides any stone or mark on the same point.
        For I = 1 To QP(28).Zs
            Kgg(QP(28).X(I), QP(28).Y(I)) = 换算黑白数字(I)
        Next
    End Sub
	''' <summary>
	''' Returns S for a black move and S + 1000 for a white one. HB = 1 means the first move is
	''' black, and any other HB means it is white. For example, with HB = 1, move 1 gives 1 and move
	''' 2 gives 1002. With HB = 2, move 1 gives 1001.
	''' </summary>
	Private Function 换算黑白数字(ByVal S As Integer) As Integer
		Dim TX, SX As Integer  '-1是白1是黑
		Const Black As Integer = 1
		Const White As Integer = -1
		If HB = 1 Then
			TX = Black
		Else
			TX = White
		End If
		If S Mod 2 = 1 Then
			SX = Black
		Else
			SX = White
		End If
		If TX * SX = 1 Then
			Return S
		Else
			Return S + 1000
		End If
	End Function
	''' <summary>
	''' Matches the letter codes above: with 2 letters placed, the next one is -3.
	''' </summary>
	Function 下一手字母() As Integer
		Return (QP(2).Zs + 1) * -1
	End Function
    ''' <summary>
    ''' Removes at most one record, taking the first list that holds the point, searched across
    ''' lists 2 to 29 and then 31 to 70. Lists 1, 30 and 71 to 75 are never searched here.
    ''' </summary>
    Sub 删除一子(ByVal X As Integer, ByVal Y As Integer)
        Dim I As Integer
        For I = 2 To 29 '基本棋子棋串，包括数字
            If QP(I).IsHave(X, Y) = True Then
                QP(I).删除(X, Y)
                Exit Sub
            End If
        Next
        For I = 31 To 70 '附加记录棋串
            If QP(I).IsHave(X, Y) = True Then
                QP(I).删除(X, Y)
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Redraws only the in-window cells whose code differs from OldG. It uses the MyQP built by the
    ''' last 清空重画 call, so one of those must have run first.
    ''' </summary>
    Sub 重画改变(ByVal OldG(,) As Integer, ByVal Pic As PictureBox)
        Dim GG As Graphics
        GG = Graphics.FromImage(Pic.Image)

        Dim NewG(19, 19) As Integer
        带回棋盘Kgg(NewG)
        Dim I, K As Integer
        For I = 1 To 19
            For K = 1 To 19
                If Is界内(I, K) Then
                    If NewG(I, K) <> OldG(I, K) Then
                        ' A cell that held something is first drawn with code 0 before its new
                        ' code is drawn.
                        If OldG(I, K) <> 0 Then MyQP.画一子(New Point(I, K), GG, 0)
                        MyQP.画一子(New Point(I, K), GG, NewG(I, K))
                    End If
                End If
            Next
        Next
        GG.Dispose()
        Pic.Refresh()
	End Sub
	''' <summary>
	''' Rebuilds the background and MyQP from scratch and then draws every non-zero in-window cell.
	''' </summary>
	Sub 清空重画(ByVal P As PictureBox, ByVal Gao As Integer)
		' The scale comes from integer division. With the default -10 and Gao 800, BL is 30 * 800
		' \ 800 = 30, and the board bitmap becomes 600 x 600.
		Dim BL As Integer = (棋子像素百分比 + 40) * Gao \ 800
		Dim V As New Bitmap(My.Resources.bb0)
		P.Image = Tu.放大方形体宽(Tu.放大方形体高(V, BL * 20), BL * 20)
		V.Dispose()
		MyQP = New F棋盘(BL, Size, 起步P, 结束P)
		MyQP.is电脑屏幕 = True
		MyQP.HQPNew_(P)

		Dim GG As Graphics
		GG = Graphics.FromImage(P.Image)
		Dim G(19, 19) As Integer
		Me.带回棋盘Kgg(G)
		Dim I, K As Integer
		For I = 1 To 19
			For K = 1 To 19
				If Is界内(I, K) And G(I, K) <> 0 Then MyQP.画一子(New Point(I, K), GG, G(I, K))
			Next
		Next
		GG.Dispose()
		P.Refresh()
    End Sub
	''' <summary>
	''' Same as 清空重画, but when N &gt; 0 the board shows the state after the first N moves of list 1,
	''' with captures applied.
	''' </summary>
	Sub 清空重画_落子到N(ByVal P As PictureBox, ByVal Gao As Integer, ByVal N As Integer)
		Dim BL As Integer = (棋子像素百分比 + 40) * Gao \ 800
		Dim V As New Bitmap(My.Resources.bb0)
		P.Image = Tu.放大方形体宽(Tu.放大方形体高(V, BL * 20), BL * 20)
		V.Dispose()
		MyQP = New F棋盘(BL, Size, 起步P, 结束P)
		MyQP.is电脑屏幕 = True
		MyQP.HQPNew_(P)

		Dim GG As Graphics
		GG = Graphics.FromImage(P.Image)

		Dim G(19, 19) As Integer
		If N = 0 Then
			Me.带回棋盘Kgg(G)
		Else
			Me.带回棋盘Kgg_含落子(G, N)
		End If

		Dim I, K As Integer
		For I = 1 To 19
			For K = 1 To 19
				If Is界内(I, K) And G(I, K) <> 0 Then MyQP.画一子(New Point(I, K), GG, G(I, K))
			Next
		Next
		GG.Dispose()
		P.Refresh()
	End Sub
	''' <summary>
	''' Renders into a throwaway PictureBox, using PM.Y as the height. It then copies the result
	''' onto GG at the offset from Get像素Location and returns the rectangle it covered. It also
	''' replaces MyQP as a side effect.
	''' </summary>
	Function 清空重画_落子到N_(ByVal GG As Graphics, ByVal PM As Point, ByVal N As Integer) As Rectangle
		Dim P As New PictureBox
		Dim BL As Integer = (棋子像素百分比 + 40) * PM.Y \ 800
		Dim V As New Bitmap(My.Resources.bb0)
		P.Image = Tu.放大方形体宽(Tu.放大方形体高(V, BL * 20), BL * 20)
		V.Dispose()
		MyQP = New F棋盘(BL, Size, 起步P, 结束P)
		MyQP.is电脑屏幕 = True
		MyQP.HQPNew_(P)

		Dim Graph As Graphics
		Graph = Graphics.FromImage(P.Image)

		Dim G(19, 19) As Integer
		If N = 0 Then
			Me.带回棋盘Kgg(G)
		Else
			Me.带回棋盘Kgg_含落子(G, N)
		End If

		Dim I, K As Integer
		For I = 1 To 19
			For K = 1 To 19
				If Is界内(I, K) And G(I, K) <> 0 Then MyQP.画一子(New Point(I, K), Graph, G(I, K))
			Next
		Next

		' The temporary image is disposed only after it has been copied onto GG.
		Dim PP, Px As Point
		PP = P.Size
        Px = Me.Get像素Location(PM, PP)
        GG.DrawImage(P.Image, New Rectangle(Px.X, Px.Y, PP.X, PP.Y), New Rectangle(0, 0, P.Width, P.Height), GraphicsUnit.Pixel)
        Graph.Dispose() : P.Image.Dispose() : P.Dispose()
        Return New Rectangle(Px.X, Px.Y, PP.X, PP.Y)
    End Function

    ''' <summary>
    ''' The bounds are inclusive on all four sides.
    ''' </summary>
    Private Function Is界内(ByVal xi As Integer, ByVal yi As Integer) As Boolean
        If xi < 起步P.X Then Return False
        If xi > 结束P.X Then Return False
        If yi < 起步P.Y Then Return False
        If yi > 结束P.Y Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Codes that map to index 0 are ignored. Index 3 appends without a duplicate check, while
    ''' every other list uses 添加_No重复.
    ''' </summary>
    Sub 添加一子(ByVal X As Integer, ByVal Y As Integer, ByVal N As Integer)
        Dim K As Integer
        K = 由鼠标数返回数组下标(N) '解决笑脸的问题
        If K = 0 Then Exit Sub
        If K = 3 Then '笑脸只能添加一遍
            QP(K).添加(X, Y)
        Else
            QP(K).添加_No重复(X, Y)
        End If

    End Sub
    ''' <summary>
    ''' Inverts the codes written by 带回棋盘Kgg. 10001 and 10002 stand for "new number" and "new
    ''' letter".
    ''' </summary>
    Function 由鼠标数返回数组下标(ByVal N As Integer) As Integer
        If N = -99 Then
            Return 3
        ElseIf N = -100 Then
            Return 4
        ElseIf N = -97 Then
            Return 74
        ElseIf N = -98 Then
            Return 75
        ElseIf N = -95 Then
            Return 72
        ElseIf N = -96 Then
            Return 73
        ElseIf N = 10001 Then
            Return 28
        ElseIf N = 10002 Then
            Return 2
        ElseIf N < -52 And N > -67 Then
            Return N * -1 - 48
        ElseIf N < -100 Then
            Return N * -1 - 82
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Takes the largest size needed by list 1 or the merged life-and-death answers, and never
    ''' returns less than 0.
    ''' </summary>
    Function Get落子解答最大Size() As Integer
        Dim D As Integer = 0
        Dim S As Integer
        S = QP(1).Get最大Size
        If S > D Then D = S
        S = 死活解答.合并成一个大串.Get最大Size
        If S > D Then D = S
        Return D
    End Function
#End Region
#Region "设置棋盘Sub"
    ''' <summary>
    ''' Swaps the eight list pairs (3,4), (5,6) … (17,18), exchanging each odd list with the even
    ''' one after it. HB and list 28 are left alone.
    ''' </summary>
    Sub 换HB()
        Dim I As Integer
        Dim QP3 As 纯棋串
        For I = 3 To 17 Step 2
            QP3 = QP(I).Copy
            Dim QP4 As 纯棋串
            QP4 = QP(I + 1).Copy
            QP(I) = QP4.Copy
            QP(I + 1) = QP3.Copy
        Next
    End Sub
    ''' <summary>
    ''' Resets all lists and the life-and-death answers. For 选择解答, only the counts of 正解 and 误解提示
    ''' are zeroed.
    ''' </summary>
    Sub 清空棋盘()
        Dim I As Integer
        For I = 1 To 75
            QP(I) = New 纯棋串
        Next
        死活解答 = New SH.死活解答类
        选择解答.正解.Zs = 0
        选择解答.误解提示.Zs = 0
    End Sub


    ''' <summary>
    ''' Copies lists 1 to 26 only and resets 死活解答. The copied list 26 is overwritten from the empty
    ''' 死活解答 at the next MeToStr.
    ''' </summary>
    Sub 复制棋盘(ByVal T As 一个棋盘类)
        Dim I As Integer
        For I = 1 To 26
            QP(I) = T.QP(I).Copy
        Next
        死活解答 = New SH.死活解答类
        选择解答.正解.Zs = 0
        选择解答.误解提示.Zs = 0
    End Sub
    ''' <summary>
    ''' Any HB other than 1 becomes 1.
    ''' </summary>
    Sub 换数HB()
        If HB = 1 Then
            HB = 2 '换数和落子的时候，需要预先确定是否需要换Hb
        Else
            HB = 1
        End If
    End Sub
#End Region
#Region "移动调整Sub"
    ''' <summary>
    ''' Only lists 1 to 25 are shifted and pruned. Lists 26 to 75, including the numbered moves in
    ''' list 28, stay where they are. The same holds for the other three shifts and for rotation.
    ''' </summary>
    Sub 左移()
        Dim I As Integer
        For I = 1 To 25
            QP(I).左移()
            QP(I).清除不合格数据()
        Next
    End Sub
    Sub 右移()
        Dim I As Integer
        For I = 1 To 25
            QP(I).右移()
            QP(I).清除不合格数据()
        Next
    End Sub
    Sub 上移()
        Dim I As Integer
        For I = 1 To 25
            QP(I).上移()
            QP(I).清除不合格数据()
        Next
    End Sub
    Sub 下移()
        Dim I As Integer
        For I = 1 To 25
            QP(I).下移()
            QP(I).清除不合格数据()
        Next
    End Sub
    ''' <summary>
    ''' Mode and Size are handed straight to each list's 旋转.
    ''' </summary>
    Sub 旋转8个方向(ByVal Mode As Integer)
        Dim I As Integer
        For I = 1 To 25
            QP(I).旋转(Mode, Size)
            QP(I).清除不合格数据()
        Next

    End Sub
#End Region
#Region "数成子"
    ''' <summary>
    ''' Turns numbered moves into plain stones by parity and HB. For example, with HB = 1, moves 1
    ''' and 3 go to list 3 and move 2 goes to list 4. Then only the count of list 28 is reset.
    ''' </summary>
    Sub 数成子()
        Dim I As Integer
        For I = 1 To QP(28).Zs
            If HB = 1 Then '黑
                If I Mod 2 = 1 Then ' 0为始，0+1/09为黑
                    QP(3).添加(QP(28).X(I), QP(28).Y(I))
                Else
                    QP(4).添加(QP(28).X(I), QP(28).Y(I))
                End If
            Else '白
                If I Mod 2 = 1 Then ' 0为始，0+1/01为黑
                    QP(4).添加(QP(28).X(I), QP(28).Y(I))
                Else
                    QP(3).添加(QP(28).X(I), QP(28).Y(I))

                End If
            End If
        Next
        QP(28).Zs = 0
    End Sub

#End Region
#Region "笑脸转换——为了显示后的转换"
    ''' <summary>
    ''' Exchanges lists 3 and 4 with lists 7 and 8.
    ''' </summary>
    Sub 笑脸转换()
        Dim TT As 纯棋串
        TT = QP(3).Copy
        QP(3) = QP(7).Copy
        QP(7) = TT.Copy
        TT = QP(4).Copy
        QP(4) = QP(8).Copy
        QP(8) = TT.Copy
    End Sub

#End Region
#Region "解答的带回棋盘"
    ''' <summary>
    ''' Paints plain stones, lists 5 to 18, and numbered moves as -99 or -100 by parity. Letters and
    ''' lists 19 to 25 are left out.
    ''' </summary>
    Sub 带回选择题基本棋子棋盘(ByVal Kgg(,) As Integer)
        Dim I, K As Integer
        For I = 1 To QP(3).Zs
            Kgg(QP(3).X(I), QP(3).Y(I)) = -99
        Next
        For I = 1 To QP(4).Zs
            Kgg(QP(4).X(I), QP(4).Y(I)) = -100
        Next
        For K = 1 To 14
            For I = 1 To QP(K + 4).Zs
                Kgg(QP(K + 4).X(I), QP(K + 4).Y(I)) = -52 - K
            Next
        Next
        For I = 1 To QP(28).Zs
            If Me.HB = 1 Then
                If I Mod 2 = 1 Then
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -99
                Else
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -100
                End If
            Else
                If I Mod 2 = 1 Then
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -100
                Else
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -99
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Correct and wrong points get identical codes here (-66, -65 or -107), so they cannot be told
    ''' apart. A point holding any other code hits Stop.
    ''' </summary>
    Sub 带回选择出题棋盘(ByVal Kgg(,) As Integer)
        Dim A As Integer
        Dim I As Integer
        带回选择题基本棋子棋盘(Kgg)
        For I = 1 To 选择解答.正解.Zs
            A = Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I))
            Select Case A
                Case -100
                    Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -66
                Case -99
                    Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -65
                Case 0
                    Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -107
                Case Else
                    Stop
            End Select
        Next
        For I = 1 To 选择解答.误解提示.Zs
            A = Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I))
            Select Case A
                Case -100
                    Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -66
                Case -99
                    Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -65
                Case 0
                    Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -107
                Case Else
                    Stop
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Points already in C are shown with the revealed codes (-62, -61 or -105 for correct, and
    ''' -64, -63 or -106 for wrong). Points not in C keep the hidden codes.
    ''' </summary>
    Sub 带回选择做题时部分正解棋盘(ByVal C As 纯棋串, ByVal Kgg(,) As Integer)
        Dim A As Integer
        Dim I As Integer
        带回选择题基本棋子棋盘(Kgg)
        For I = 1 To 选择解答.正解.Zs
            A = Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I))
            If C.IsHave(选择解答.正解.X(I), 选择解答.正解.Y(I)) = False Then
                Select Case A
                    Case -100
                        Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -66
                    Case -99
                        Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -65
                    Case 0
                        Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -107
                    Case Else
                        Stop
                End Select
            Else
                Select Case A
                    Case -100
                        Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -62
                    Case -99
                        Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -61
                    Case 0
                        Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -105
                    Case Else
                        Stop
                End Select
            End If
        Next
        ' This branch has no Case Else, so a wrong point on any other code is left unchanged
        ' instead of stopping.
        For I = 1 To 选择解答.误解提示.Zs
            If C.IsHave(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = False Then
                A = Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I))
                Select Case A
                    Case -100
                        Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -66
                    Case -99
                        Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -65
                    Case 0
                        Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -107
                End Select
            Else
                A = Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I))
                Select Case A
                    Case -100
                        Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -64
                    Case -99
                        Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -63
                    Case 0
                        Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -106
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' The local HB shadows the field, and Me.HB is the field. Ss must not exceed C.Zs, because
    ''' moves 1..Ss are read from C.
    ''' </summary>
    Private Sub 计算带回下棋到某手数的棋盘(ByVal C As 纯棋串, ByVal Ss As Integer, ByVal Kgg(,) As Integer)
        Dim I, K, HB, G(19, 19) As Integer
        For I = 1 To QP(3).Zs
            Kgg(QP(3).X(I), QP(3).Y(I)) = -99
        Next
        For I = 1 To QP(4).Zs
            Kgg(QP(4).X(I), QP(4).Y(I)) = -100
        Next

        For I = 1 To QP(2).Zs
            Kgg(QP(2).X(I), QP(2).Y(I)) = I * -1
        Next
        For K = 1 To 14
            For I = 1 To QP(K + 4).Zs
                Kgg(QP(K + 4).X(I), QP(K + 4).Y(I)) = -52 - K
            Next
        Next
        For K = 1 To 7
            For I = 1 To QP(K + 18).Zs
                Kgg(QP(K + 18).X(I), QP(K + 18).Y(I)) = -100 - K
            Next
        Next

        For I = 1 To QP(28).Zs
            If Me.HB = 1 Then
                If I Mod 2 = 1 Then
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -99
                Else
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -100
                End If
            Else
                If I Mod 2 = 1 Then
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -100
                Else
                    Kgg(QP(28).X(I), QP(28).Y(I)) = -99
                End If
            End If
        Next
        ' Reduces the base position to 1 and -1 stones so that the capture board starts from it.
        Call 带回所有黑白子(G)
        Dim GG As New 棋盘GG_N路(G, Size)
        ' Starting one step back lets the flip inside the loop give move 1 the colour 1 when Me.HB
        ' = 1, which matches black in 带回所有黑白子.
        If Me.HB = 1 Then
            HB = -1
        Else
            HB = 1
        End If
        For I = 1 To Ss
            HB *= -1
            GG = GG.返回下一子后的GG(C.X(I), C.Y(I), HB, Size)
        Next
        ' A played move whose point is empty after move Ss was captured, so it is blanked.
        ' Survivors get their numbered code.
        For I = 1 To Ss
            If GG.g(C.X(I), C.Y(I)) = 0 Then
                Kgg(C.X(I), C.Y(I)) = 0
            Else
                Kgg(C.X(I), C.Y(I)) = 换算黑白数字(I)
            End If
        Next
        ' Clears every cell that is empty on the played board. Letters and lists 19 to 25 never
        ' enter G, so this pass also removes them from the result.
        For I = 1 To Size
            For K = 1 To Size
                If GG.g(I, K) = 0 And Kgg(I, K) <> 0 Then Kgg(I, K) = 0
            Next
        Next
    End Sub
    ''' <summary>
    ''' Marks lists 5 to 18 as stones as well. VB's Mod keeps the sign, so -99 Mod 2 is -1, which is
    ''' why both ±1 mean odd. For example, -99 and -53 give 1, while -100 and -54 give -1.
    ''' </summary>
    Private Sub 带回所有黑白子(ByVal LsG(,) As Integer)
        Dim I, K, G(19, 19) As Integer

        For I = 1 To QP(3).Zs
            G(QP(3).X(I), QP(3).Y(I)) = -99
        Next
        For I = 1 To QP(4).Zs
            G(QP(4).X(I), QP(4).Y(I)) = -100
        Next
        For K = 1 To 14
            For I = 1 To QP(K + 4).Zs
                G(QP(K + 4).X(I), QP(K + 4).Y(I)) = -52 - K
            Next
        Next

        For I = 1 To QP(28).Zs
            If Me.HB = 1 Then
                If I Mod 2 = 1 Then
                    G(QP(28).X(I), QP(28).Y(I)) = -99
                Else
                    G(QP(28).X(I), QP(28).Y(I)) = -100
                End If
            Else
                If I Mod 2 = 1 Then
                    G(QP(28).X(I), QP(28).Y(I)) = -100
                Else
                    G(QP(28).X(I), QP(28).Y(I)) = -99
                End If
            End If
        Next
        For I = 1 To 19
            For K = 1 To 19
                If G(I, K) <> 0 Then
                    If G(I, K) Mod 2 = 1 Or G(I, K) Mod 2 = -1 Then
                        LsG(I, K) = 1
                    Else
                        LsG(I, K) = -1
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Shows the first HH moves of list 1 over the base position.
    ''' </summary>
    Sub 带回棋盘Kgg_含落子(ByVal Kgg(,) As Integer, ByVal HH As Integer)
		Me.计算带回下棋到某手数的棋盘(QP(1), HH, Kgg)
    End Sub
    Sub 带回棋盘Kgg_采用传入棋串(ByVal C As 纯棋串, ByVal Kgg(,) As Integer)
        Me.计算带回下棋到某手数的棋盘(C, C.Zs, Kgg)
    End Sub
    Sub 带回选择正解误解棋盘(ByVal Kgg(,) As Integer)
        Dim A As Integer
        Dim I As Integer
        带回选择题基本棋子棋盘(Kgg)
        For I = 1 To 选择解答.正解.Zs
            A = Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I))
            Select Case A
                Case -100
                    Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -62
                Case -99
                    Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -61
                Case 0
                    Kgg(选择解答.正解.X(I), 选择解答.正解.Y(I)) = -105
                Case Else
                    Stop
            End Select
        Next
        For I = 1 To 选择解答.误解提示.Zs
            A = Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I))
            Select Case A
                Case -100
                    Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -64
                Case -99
                    Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -63
                Case 0
                    Kgg(选择解答.误解提示.X(I), 选择解答.误解提示.Y(I)) = -106
                Case Else
                    Stop
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Plays the first Ss moves of the H-th life-and-death answer.
    ''' </summary>
    Sub 带回某解答某手显示用棋盘(ByVal H As Integer, ByVal Ss As Integer, ByVal Kgg(,) As Integer)
        计算带回下棋到某手数的棋盘(死活解答.解答(H), Ss, Kgg)

	End Sub
	''' <summary>
	''' Without an As clause the return type is Object. Through 由鼠标数返回数组下标, HBHB 1 yields lists 3,
	''' 7, 9 or 11, and any other value yields lists 4, 8, 10 or 12. Modes above 2 fall into the
	''' last case.
	''' </summary>
	Function 计算笑脸数值(ByVal HBHB As Integer, ByVal Mode As Integer)
		Dim D As Object
		If HBHB = 1 Then
			Select Case Mode
				Case 0
					D = -99
				Case 1
					D = -55
				Case 2
					D = -57
				Case Else
					D = -59
			End Select
		Else
			Select Case Mode
				Case 0
					D = -100
				Case 1
					D = -56
				Case 2
					D = -58
				Case Else
					D = -60
			End Select
		End If

		Return D
    End Function
    ''' <summary>
    ''' Same as 清空重画_落子到N_ with N = 0.
    ''' </summary>
    Function 清空重画__(ByVal GG As Graphics, ByVal PM As Point) As Rectangle
        Dim P As New PictureBox
        Dim BL As Integer = (棋子像素百分比 + 40) * PM.Y \ 800
        Dim V As New Bitmap(My.Resources.bb0)
        P.Image = Tu.放大方形体宽(Tu.放大方形体高(V, BL * 20), BL * 20)
        V.Dispose()
        MyQP = New F棋盘(BL, Size, 起步P, 结束P)
        MyQP.is电脑屏幕 = True
        MyQP.HQPNew_(P)

        Dim Graph As Graphics
        Graph = Graphics.FromImage(P.Image)
        Dim G(19, 19) As Integer
        带回棋盘Kgg(G)
        Dim I, K As Integer
        For I = 1 To 19
            For K = 1 To 19
                If Is界内(I, K) And G(I, K) <> 0 Then MyQP.画一子(New Point(I, K), Graph, G(I, K))
            Next
        Next
        Dim PP, Px As Point
        PP = P.Size
        Px = Me.Get像素Location(PM, PP)

        Dim D As New Rectangle(Px.X, Px.Y, PP.X, PP.Y)
        GG.DrawImage(P.Image, D, New Rectangle(0, 0, P.Width, P.Height), GraphicsUnit.Pixel)
        Graph.Dispose() : P.Image.Dispose() : P.Dispose()
        Return D
    End Function
    ''' <summary>
    ''' Centres the image in PM, then shifts it by Location in steps of 2% of PM. For example, PM
    ''' (800,600), Ps (600,600) and Location (5,0) give X = 100 + 80 = 180. The Double results are
    ''' rounded when stored into Point.
    ''' </summary>
    Private Function Get像素Location(ByVal PM As Point, ByVal Ps As Point) As Point
        Dim L, T As Point
        T = New Point((PM.X - Ps.X) / 2, (PM.Y - Ps.Y) / 2)
        L.X = T.X + Me.Location.X * 0.02 * PM.X
        L.Y = T.Y + Me.Location.Y * 0.02 * PM.Y
        Return L
    End Function


#End Region

End Class
End Namespace
