Namespace SH
''' <summary>
''' Each entry of 层次 is a layer, and layers are drawn in list order. X picks the kind: 1 is a text
''' in 串, 2 is a board in 棋, and any other value is a picture in 图. Y indexes into that kind's
''' array. All arrays are used from index 1, and 层次zs counts the layers in use.
''' </summary>
Public Class 讲义题
    Public 层次(22) As Point
    Public 层次zs As Int32
    Public 串(10) As 讲义文字串类
    Public 棋(6) As 讲义输入.OBRONO.一个棋盘类
    Public 图(6) As 讲义图片类
    Public 起步层次 As Int32 = 0
    Public 备用1 As Int16
    Public 备用2 As Int16
    Public 备用3 As Int16
    Public 备用4 As Int16
    ''' <summary>
    ''' Kept parallel to 层次 and filled by 显示, then used by 计算点击区域 for hit testing.
    ''' </summary>
    Public 层次区域(22) As Rectangle
    Public Sub New()
        Init()
    End Sub
    Public Sub New(ByVal T As String)
        Init()
        StrToMe(T)
    End Sub
    Public Sub Init()
        Dim I As Int32
        For I = 1 To 6
            图(I) = New 讲义图片类
            棋(I) = New 讲义输入.OBRONO.一个棋盘类
        Next I
        For I = 1 To 10
            串(I) = New 讲义文字串类
        Next I
        起步层次 = 1
        层次zs = 0
    End Sub
    Public Sub 棋层棋盘清空()
        Dim Hi As Int32
        For Hi = 1 To 6
            棋(Hi).清空棋盘()
        Next Hi
    End Sub
    ''' <summary>
    ''' Finds the lowest Y not yet used by a layer of kind Mode. The limit is 10 for texts and 6 for
    ''' the other kinds. For example, if text layers use Y 1 and 3, the result is 2. The result is 0
    ''' when every slot is taken.
    ''' </summary>
    Public Function Get最小空位置(ByVal Mode As Int32) As Int32
        Dim has(10) As Boolean
        Dim I As Int32
        For I = 1 To 层次zs
            If 层次(I).X = Mode Then has(层次(I).Y) = True
        Next I
        Dim max As Int32
        If Mode = 1 Then max = 10 Else max = 6
        For I = 1 To max
            If has(I) = False Then Return I
        Next I
        Return 0
    End Function
    ''' <summary>
    ''' Uses the regions recorded by the last call to 显示, and the first matching layer in list order
    ''' wins.
    ''' </summary>
    Public Function 计算点击区域(ByVal P As Point) As Int32
        Dim I As Int32
        For I = 1 To 层次zs
            If 层次区域(I).Contains(P) Then
                Return I
            End If
        Next I
        Return 0
    End Function
    ''' <summary>
    ''' Clears the image and draws layers 1 to H in order, so later layers paint over earlier ones.
    ''' Only layer H can be drawn without its moves, when is含落子 is False. Layers above H keep their
    ''' old regions.
    ''' </summary>
    Public Sub 显示(ByVal Pic As PictureBox, ByVal H As Int32, ByVal Is动漫 As Boolean, ByVal is含落子 As Boolean)
        Dim P原始大小 As Point = New Point(Pic.Width, Pic.Height)
        Dim G As Graphics = Graphics.FromImage(Pic.Image)
        G.Clear(Pic.BackColor)
        Dim I As Int32
        For I = 1 To H
            If I = H And is含落子 = False Then
                层次区域(I) = 画一层(层次(I), G, P原始大小, False)
            Else
                层次区域(I) = 画一层(层次(I), G, P原始大小, True)
            End If
        Next I
        G.Dispose()
        Pic.Refresh()
    End Sub
    ''' <summary>
    ''' For a board, is含落子 False replays 0 moves. Otherwise it replays up to QP(1).Zs moves.
    ''' </summary>
    Private Function 画一层(ByVal P As Point, ByVal G As Graphics, ByVal Pm As Point, ByVal is含落子 As Boolean) As Rectangle
        Select Case P.X
            Case 1
                Return 串(P.Y).写字_(G, Pm)
            Case 2
                If is含落子 = False Then
                    Return 棋(P.Y).清空重画_落子到N_(G, Pm, 0)
                Else
                    Return 棋(P.Y).清空重画_落子到N_(G, Pm, 棋(P.Y).QP(1).Zs)
                End If
            Case Else
                Return 图(P.Y).画图片_(G, Pm)
        End Select

    End Function
    ''' <summary>
    ''' Rebuilds the list without entry H. An H outside 1 to 层次zs leaves the list unchanged.
    ''' </summary>
    Public Sub 删除一层(ByVal H As Int32)
        Dim ls(22) As Point
        Dim ZS As Int32 = 0
        Dim I As Int32
        For I = 1 To 层次zs
            If I <> H Then
                ZS = ZS + 1
                ls(ZS).X = 层次(I).X
                ls(ZS).Y = 层次(I).Y
            End If
        Next I
        层次zs = 0
        For I = 1 To ZS
            层次zs = 层次zs + 1
            层次(层次zs).X = ls(I).X
            层次(层次zs).Y = ls(I).Y
        Next I
    End Sub
    ''' <summary>
    ''' Removal shifts later layers down first, so HH is a position in the shortened list. For
    ''' example, with A,B,C,D, moving 1 to 3 gives B,C,D and then B,C,A,D.
    ''' </summary>
    Public Sub 层移动(ByVal H As Int32, ByVal HH As Int32)
        Dim P As New Point(层次(H).X, 层次(H).Y)
        删除一层(H)
        插入层(P, HH)
    End Sub
    ''' <summary>
    ''' An H beyond 层次zs appends the layer. Otherwise P is placed before the current entry H. An H
    ''' below 1 never matches and inserts nothing.
    ''' </summary>
    Public Sub 插入层(ByVal P As Point, ByVal H As Int32)
        If H > 层次zs Then
            层次zs = 层次zs + 1
            层次(层次zs).X = P.X
            层次(层次zs).Y = P.Y
        Else
            Dim ls(22) As Point
            Dim ZS As Int32 = 0
            Dim I As Int32
            For I = 1 To 层次zs
                If I = H Then
                    ZS = ZS + 1
                    ls(ZS).X = P.X
                    ls(ZS).Y = P.Y
                End If
                ZS = ZS + 1
                ls(ZS).X = 层次(I).X
                ls(ZS).Y = 层次(I).Y
            Next I
            层次zs = 0
            For I = 1 To ZS
                层次zs = 层次zs + 1
                层次(层次zs).X = ls(I).X
                层次(层次zs).Y = ls(I).Y
            Next I
        End If
    End Sub
    ''' <summary>
    ''' Fields are separated by '!' (33). Field 1 holds the parameters, fields 2 to 11 the ten
    ''' texts, 12 to 17 the boards and 18 to 23 the pictures, matching MeToStr.
    ''' </summary>
    Public Sub StrToMe(ByVal T As String)
        Dim LS(50) As String
        Dim ZS As Int32
        讲义输入.Yu.Str.分割字符串(T, LS, ZS, 33)
        由串初始参数(LS(1))
        Dim I As Int32
        For I = 1 To 10
            串(I).StrToMe(LS(I + 1))
        Next I
        For I = 1 To 6
            棋(I).StrToMe(LS(I + 1 + 10))
        Next I
        For I = 1 To 6
            图(I).StrToMe(LS(I + 1 + 16))
        Next I
    End Sub
    ''' <summary>
    ''' Reads a layout with six texts: fields 2 to 7 are texts, 8 to 13 boards and 14 to 19
    ''' pictures. Texts 7 to 10 are not touched.
    ''' </summary>
    Public Sub StrToMe_(ByVal T As String)
        Dim LS(50) As String
        Dim ZS As Int32
        讲义输入.Yu.Str.分割字符串(T, LS, ZS, 33)
        由串初始参数(LS(1))
        Dim I As Int32
        For I = 1 To 6
            串(I).StrToMe(LS(I + 1))
        Next I
        For I = 1 To 6
            棋(I).StrToMe(LS(I + 1 + 6))
        Next I
        For I = 1 To 6
            图(I).StrToMe(LS(I + 1 + 12))
        Next I
    End Sub
    ''' <summary>
    ''' The field order here must stay in step with StrToMe.
    ''' </summary>
    Public Function MeToStr() As String
        Dim S1 As String
        Dim S2 As String
        S1 = Get参数串()
        Dim I As Int32
        For I = 1 To 10
            S2 = 串(I).MeToStr()
            S1 = S1 + "!" + S2
        Next I
        For I = 1 To 6
            S2 = 棋(I).MeToStr()
            S1 = S1 + "!" + S2
        Next I
        For I = 1 To 6
            S2 = 图(I).MeToStr()
            S1 = S1 + "!" + S2
        Next I
        Return S1
    End Function
    ''' <summary>
    ''' Returns the list position of the layer whose kind is X and index is Y, or 0 if there is
    ''' none.
    ''' </summary>
    Public Function 计算层(ByVal X As Int32, ByVal Y As Int32) As Int32
        Dim I As Int32
        For I = 1 To 层次zs
            If 层次(I).X = X And 层次(I).Y = Y Then
                Return I
            End If
        Next I
        Return 0
    End Function
    ''' <summary>
    ''' Each value is stored as one character with code value+80. Six header characters come first,
    ''' then an X,Y pair for each layer. For example, 2 layers (1,3) and (2,1) give "R" followed by
    ''' five header characters, then "QS" and "RQ".
    ''' </summary>
    Private Function Get参数串() As String
        Dim t As String
        t = ""
        t = t & Chr(层次zs + 80)
        t = t & Chr(备用3 + 80)
        t = t & Chr(备用4 + 80)
        t = t & Chr(起步层次 + 80)
        t = t & Chr(备用1 + 80)
        t = t & Chr(备用2 + 80)
        Dim I As Int32
        For I = 1 To 层次zs
            t = t & Chr(层次(I).X + 80)
            t = t & Chr(层次(I).Y + 80)
        Next I
        Return t
    End Function
    ''' <summary>
    ''' Reverses Get参数串, limiting the layer count to 0 to 22. A T that is too short makes Mid return
    ''' "", and Asc then raises an exception.
    ''' </summary>
    Private Sub 由串初始参数(ByVal T As String)
        层次zs = Asc(Mid(T, 1, 1)) - 80
        If 层次zs < 0 Then 层次zs = 0
        If 层次zs > UBound(层次) Then 层次zs = UBound(层次)
        备用3 = Asc(Mid(T, 2, 1)) - 80
        备用4 = Asc(Mid(T, 3, 1)) - 80
        起步层次 = Asc(Mid(T, 4, 1)) - 80
        备用1 = Asc(Mid(T, 5, 1)) - 80
        备用2 = Asc(Mid(T, 6, 1)) - 80
        Dim I As Int32
        For I = 1 To 层次zs
            层次(I).X = Asc(Mid(T, (I - 1) * 2 + 7, 1)) - 80
            层次(I).Y = Asc(Mid(T, (I - 1) * 2 + 8, 1)) - 80
        Next I
    End Sub

End Class
End Namespace
