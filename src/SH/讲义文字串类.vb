' Holds one text item with small-integer display settings, and converts it to and from a single
' string of the form "#text#" followed by ten parameter characters. It also renders the text into
' a PictureBox image sized to the measured text. 写字_ then copies that image into a caller's
' Graphics at a spot offset from the centre. Copy relies on the MeToStr/StrToMe round trip, so any
' new field must be added to both.
Namespace SH
Public Class 讲义文字串类


    Public 串 As String

    Public 颜色 As Short
    Public 字体大小 As Short
    ''' <summary>
    ''' Each coordinate is a percentage step; Get像素Location scales it by 0.02 of the target size.
    ''' </summary>
    Public Location As Point '%的浮动区域 0~49
    Public 进入方式 As Short

    Public 粗体等等 As Short  '0普通 1粗体 2斜体 '3下划 '4中划
    Public 居中 As Short  '0不居中 1上下 2左右 3全部
    Public 字体 As Short '0宋体 1楷体 2仿宋 3黑体
    Public 行数 As Short  '0无 1
    Public 备用2 As Short

    Sub New()
        Init()
    End Sub
    Sub New(ByVal S As String)
        Init()
        StrToMe(S)
    End Sub

    ''' <summary>
    ''' Sets only some fields; the Short fields it skips stay 0, which selects 宋体, normal style and
    ''' no line wrap.
    ''' </summary>
    Sub Init()
        串 = "请输入文字"
        颜色 = 0
        进入方式 = 1
        字体大小 = 22
        Location = New Point(0, 0)
    End Sub

    Function Copy() As 讲义文字串类
        Return New 讲义文字串类(Me.MeToStr)
    End Function

    Function Get字体串() As String
        Select Case 字体
            Case 0 : Return "宋体"
            Case 1 : Return "楷体"
            Case 2 : Return "仿宋"
            Case Else : Return "黑体"
        End Select
    End Function
    Function Get颜色串() As String
        Select Case 颜色
            Case 0 : Return "黑色"
            Case 1 : Return "红色"
            Case 2 : Return "绿色"
            Case Else : Return "蓝色"
        End Select
    End Function
    Function Get粗体串() As String
        Select Case 粗体等等
            Case 0 : Return "正常"
            Case 1 : Return "粗体"
            Case 2 : Return "斜体"
            Case 3 : Return "下划"
            Case Else : Return "中划"
        End Select
    End Function

    Private Function Get颜色() As Color
        Select Case 颜色
            Case 0 : Return Color.Black
            Case 1 : Return Color.Red
            Case 2 : Return Color.DarkOrange
            Case 3 : Return Color.Green
            Case Else : Return Color.DarkCyan
        End Select
    End Function

    ''' <summary>
    ''' The text must not contain "#", because StrToMe splits on character 35, which is "#".
    ''' </summary>
    Function MeToStr() As String
        Return "#" & 串 & "#" & Get参数串()
    End Function

    Private Function Get参数串() As String
        Dim TS As String = ""

        ' Each setting is shifted by 80 into one character, e.g. 字体大小 22 gives Chr(102). A value
        ' below -80 makes Chr fail.
        TS &= Chr(颜色 + 80)
        TS &= Chr(字体大小 + 80)
        TS &= Chr(Location.X + 80)
        TS &= Chr(Location.Y + 80)
        TS &= Chr(进入方式 + 80)
        TS &= Chr(粗体等等 + 80)
        TS &= Chr(居中 + 80)
        TS &= Chr(字体 + 80)
        TS &= Chr(行数 + 80)
        TS &= Chr(备用2 + 80)

        Return TS
    End Function
    ''' <summary>
    ''' Input that does not start with "#" is ignored, so the defaults from Init remain.
    ''' </summary>
    Sub StrToMe(ByVal T As String)
        If Mid(T, 1, 1) = "#" Then
            T = Mid(T, 2)
            Dim S(101) As String, TCount As Integer = 0
            讲义输入.Yu.Str.分割字符串(T, S, TCount, 35)

            串 = S(1)

            由串初始参数(S(2))
        End If
    End Sub

    ''' <summary>
    ''' Reads exactly ten characters in the same order Get参数串 writes them, so both lists must change
    ''' together.
    ''' </summary>
    Private Sub 由串初始参数(ByVal T As String)

        颜色 = Asc(Mid(T, 1, 1)) - 80
        字体大小 = Asc(Mid(T, 2, 1)) - 80
        Location.X = Asc(Mid(T, 3, 1)) - 80
        Location.Y = Asc(Mid(T, 4, 1)) - 80
        进入方式 = Asc(Mid(T, 5, 1)) - 80
        粗体等等 = Asc(Mid(T, 6, 1)) - 80
        居中 = Asc(Mid(T, 7, 1)) - 80
        字体 = Asc(Mid(T, 8, 1)) - 80
        行数 = Asc(Mid(T, 9, 1)) - 80
        备用2 = Asc(Mid(T, 10, 1)) - 80

    End Sub


    ''' <summary>
    ''' P.Image must already exist; the image is cleared before P is resized, and drawing is limited
    ''' to the image's own bounds.
    ''' </summary>
    Sub 写字(ByVal P As PictureBox, ByVal H As Integer)
        Dim G As Graphics = Graphics.FromImage(P.Image)
        G.Clear(P.BackColor)

        ' Grows with the target height, e.g. H=700 gives 700\70-12+22=20.
        Dim T_Font_size As Integer = H \ 70 - 12 + 字体大小

        ' Assigning back to an Integer rounds, so 20 becomes 16.
        If Not Amain.MyQjF.Is小字体 Then
            T_Font_size *= 0.8
        End If

        Dim T_Font As Font

        Select Case 粗体等等
            Case 0 : T_Font = New Font(Get字体串, T_Font_size)
            Case 1 : T_Font = New Font(Get字体串, T_Font_size, FontStyle.Bold)
            Case 2 : T_Font = New Font(Get字体串, T_Font_size, FontStyle.Italic)
            Case 3 : T_Font = New Font(Get字体串, T_Font_size, FontStyle.Underline)
            Case Else : T_Font = New Font(Get字体串, T_Font_size, FontStyle.Strikeout)
        End Select

        Dim SF As SizeF = G.MeasureString(串, T_Font)


        ' Setting 1 narrows the box to 0.6 width and doubles its height, which forces DrawString
        ' to wrap onto more lines.
        Select Case 行数
            Case 1 : SF.Width *= 0.6
            Case 2 : SF.Width *= 0.4
            Case Else : SF.Width *= 1.05
        End Select
        If 行数 > 0 Then
            SF.Height *= (行数 + 1)
        End If
        P.Width = SF.Width
        P.Height = SF.Height

        Dim RF As New RectangleF(0, 0, P.Width, P.Height)

        Dim DB As New StringFormat
        DB.Alignment = StringAlignment.Center
        DB.LineAlignment = StringAlignment.Center

        Dim BB As New SolidBrush(Get颜色())

        G.DrawString(串, T_Font, BB, RF, DB)
        G.Dispose() : T_Font.Dispose() : BB.Dispose() : DB.Dispose()


        P.Refresh()


    End Sub

    ''' <summary>
    ''' PM is the target area's size; the returned rectangle is where the text landed.
    ''' </summary>
    Function 写字_(ByVal G As Graphics, ByVal PM As Point) As Rectangle '返回所画区域 PM最大坐标
        Dim P As New PictureBox
        ' This fixed bitmap caps how much of the measured text can actually be drawn.
        P.Image = New Bitmap(1500, 100)

        Me.写字(P, PM.Y)

        Dim Ps As Point = P.Size '图片的大小

        Dim PX As Point = Get像素Location(PM, Ps)

        Dim MRES As New Rectangle(PX.X, PX.Y, Ps.X, Ps.Y)
        G.DrawImage(P.Image, MRES, New Rectangle(0, 0, P.Width, P.Height), GraphicsUnit.Pixel)
        P.Image.Dispose() : P.Dispose()

        Return MRES


    End Function
    Private Function Get像素Location(ByVal PM As Point, ByVal Ps As Point) As Point
        Dim LL As Point
        ' Centres the text first, then adds the percentage offset: PM=(1000,700), Ps=(200,50) and
        ' Location.X=10 give X=400+200=600.
        Dim Lmg As Point = New Point((PM.X - Ps.X) / 2, (PM.Y - Ps.Y) / 2)
        LL.X = Lmg.X + Location.X * 0.02 * PM.X
        LL.Y = Lmg.Y + Location.Y * 0.02 * PM.Y

        Return LL
    End Function



End Class
End Namespace
