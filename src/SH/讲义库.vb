Imports 讲义输入.Yu.Str
Imports 讲义输入.LorveVia
Namespace SH
Public Class 讲义图片类
    ''' <summary>
    ''' Offset of the picture from the centre of the drawing area; Get像素Location moves it by 2% of
    ''' the area's width or height per unit.
    ''' </summary>
    Public Location As Point
    Public 进入方式 As Short
    Public 图片编号 As Short
    Public 大小 As Short
    Public 备用 As Short
    ''' <summary>
    ''' Scratch pair holding 图片编号 split into quotient and remainder by 45; Get参数串 refreshes them on
    ''' every call, so MeToStr changes them as a side effect.
    ''' </summary>
    Public H1 As Short, H2 As Short
    Public Sub New()
        Init()
    End Sub
    Public Sub New(ByVal S As String)
        Init()
        StrToMe(S)
    End Sub
    Public Sub Init()
        进入方式 = 1 : 大小 = 20 : Location = New Point(0, 0) : 图片编号 = 1
    End Sub
    ''' <summary>
    ''' Clones by serialising to the % string and parsing it back, so only the fields that string
    ''' carries are copied.
    ''' </summary>
    Public Function Copy() As 讲义图片类
        Copy = New 讲义图片类(MeToStr)
    End Function
    Public Function MeToStr() As String
        MeToStr = "%" & Get参数串()
    End Function
    Private Function Get参数串() As String
        ' Example: 图片编号 100 gives H1 = 2 and H2 = 10.
        H1 = 图片编号 \ 45 : H2 = 图片编号 Mod 45
        ' Seven characters in fixed order X, Y, 进入方式, 备用, 大小, H1, H2, each stored as the character
        ' whose code is the value plus 80; 由串初始参数 reads the same positions back, so the two must
        ' change together.
        Get参数串 = "" + Chr(Location.X + 80) + Chr(Location.Y + 80) + Chr(进入方式 + 80) + Chr(备用 + 80) + Chr(大小 + 80) + Chr(H1 + 80) + Chr(H2 + 80)
    End Function
    Public Sub StrToMe(ByVal T As String)
        ' A string without the leading % is ignored, leaving whatever Init or earlier calls set.
        If Mid(T, 1, 1) = "%" Then
            T = Mid(T, 2)
            由串初始参数(T)
            图片编号 = H1 * 45 + H2
            If 图片编号 = 0 Then 图片编号 = 备用
            If 图片编号 = 0 Then 图片编号 = 1
        End If
    End Sub
    Private Sub 由串初始参数(ByVal T As String)
        ' Expects at least seven characters after the %, each decoded by subtracting 80 from its
        ' character code.
        Location.X = Asc(Mid(T, 1, 1)) - 80
        Location.Y = Asc(Mid(T, 2, 1)) - 80
        进入方式 = Asc(Mid$(T, 3, 1)) - 80
        备用 = Asc(Mid$(T, 4, 1)) - 80
        大小 = Asc(Mid$(T, 5, 1)) - 80
        H1 = Asc(Mid$(T, 6, 1)) - 80
        H2 = Asc(Mid$(T, 7, 1)) - 80
    End Sub
    Public Sub 画图片(ByVal P As PictureBox, ByVal Gao As Integer)
        ' Height in pixels scales 大小 by Gao over 800, times 10; e.g. 大小 20 at Gao 800 gives 200.
        ' Gao / 800 is floating-point division, and the result is rounded when stored in the
        ' Integer.
        Dim L1 As Integer = 大小 * (Gao / 800) * 10
        ' The backing bitmap is a square three times L1 on each side; the box is then resized to
        ' the picture's aspect ratio at height L1, and the picture is scaled into its top-left
        ' corner.
        P.Image = New Bitmap(L1 * 3, L1 * 3)
        Dim G As Graphics = Graphics.FromImage(P.Image)
        ' Works on a clone of the entry in the shared picture set, so drawing does not use the
        ' set's own bitmap.
        Dim BB As Bitmap = Amain.MyQj.图片集P.图片(图片编号).Clone
        P.Size = New Point(L1 * (BB.Width / BB.Height), L1)
        Dim PMM As New Point(0, 0)
        G.DrawImage(BB, New Rectangle(PMM.X, PMM.Y, P.Width, P.Height), New Rectangle(0, 0, BB.Width, BB.Height), GraphicsUnit.Pixel)
        P.Refresh()
    End Sub
    ''' <summary>
    ''' Draws into an existing Graphics and returns the rectangle used, so callers know where the
    ''' picture landed; PM is the size of the drawing area.
    ''' </summary>
    Public Function 画图片_(ByVal G As Graphics, ByVal PM As Point) As Rectangle
        Dim BB As Bitmap = Amain.MyQj.图片集P.图片(图片编号).Clone
        Dim PP As Point = Get像素Size(PM, BB)
        Dim PMM As Point = Get像素Location(PM, PP)
        画图片_ = New Rectangle(PMM.X, PMM.Y, PP.X, PP.Y)
        G.DrawImage(BB, 画图片_, New Rectangle(0, 0, BB.Width, BB.Height), GraphicsUnit.Pixel)
    End Function
    Public Function Get像素Size(ByVal PM As Point, ByVal BB As Bitmap) As Point
        ' Same height rule as 画图片, with the area height PM.Y in place of Gao; the width follows
        ' the bitmap's aspect ratio.
        Dim L1 As Integer = 大小 * (PM.Y / 800) * 10
        Get像素Size = New Point(L1 * BB.Width / BB.Height, L1)
    End Function
    Private Function Get像素Location(ByVal PM As Point, ByVal Ps As Point) As Point
        ' Centres the picture first, then shifts it. Example: area 1000×800, picture 200×200 and
        ' Location (10, -5) give centre (400, 300) and final position (600, 220).
        Dim PM0 As Point = New Point((PM.X - Ps.X) / 2, (PM.Y - Ps.Y) / 2)
        Get像素Location = New Point(PM0.X + Location.X * 0.02 * PM.X, PM0.Y + Location.Y * 0.02 * PM.Y)
    End Function
End Class
Public Class 讲义库
    Public is修改过 As Boolean
    ''' <summary>
    ''' One-based item list with index 0 unused; the valid entries are 1..Z总数.
    ''' </summary>
    Public 题J(2000) As String
    Public Z总数 As Integer
    Public 标题 As String
    Public 说明 As String
    Public 机构 As String
    Public 老师 As String
    Public 难度 As Integer
    Public 分类 As Integer
    Public 背景 As Integer

    ''' <summary>
    ''' Upper bounds for the reverse lookups in 由串Get类型H, 由串Get难度H and 由串Get背景H; each matches the
    ''' number of distinct labels in the corresponding 换算 function.
    ''' </summary>
    Public 分类zs As Integer = 10
    Public 难度zs As Integer = 8
    Public 背景zs As Integer = 4
    Public Sub New()
        Init()
        is修改过 = False
    End Sub
    Public Sub New(ByVal C As Yu.串集)
        Init()
        串集toMe(C)
    End Sub
    Public Sub New(ByVal F As String)
        Init()
        Dim T As Yu.串集 = 文件读入(F)
        串集toMe(T)
    End Sub
    Public Function 文件读入(ByVal F As String) As Yu.串集
        Dim S As String
        Dim T As New Yu.串集
        ' A missing or unusable file yields an empty set rather than an error.
        If FClass.IsFileOk(F) = False Then Return T
        FileOpen(1, F, OpenMode.Input)
        Do While EOF(1) = False
            S = LineInput(1)
            T.添加(S)
        Loop : FileClose(1)
        文件读入 = T
    End Function
    Public Sub 由下载串初始化(ByVal F As String)
        Dim CC As New Yu.串集 : CC.大串toMe(F)
        串集toMe(CC)
    End Sub
    Public Sub 写入文件(ByVal F As String)
        Dim C As Yu.串集 = MeTo串集()
        FileOpen(1, F, OpenMode.Output)
        For I As Integer = 1 To C.串zs
            PrintLine(1, C.GetStr(I))
        Next I
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Any code other than 1 to 7 falls into the last label, so out-of-range values still display;
    ''' 由串Get难度H maps that label back to 8.
    ''' </summary>
    Public Function 换算难度Str(ByVal H As Integer) As String
        Select Case H
            Case 1 : 换算难度Str = "25级以下"
            Case 2 : 换算难度Str = "15级-25级"
            Case 3 : 换算难度Str = "8级-15级"
            Case 4 : 换算难度Str = "3级-8级"
            Case 5 : 换算难度Str = "3级-1级"
            Case 6 : 换算难度Str = "1段-2段"
            Case 7 : 换算难度Str = "3段-4段"
            Case Else : 换算难度Str = "5段-5段+"
        End Select
    End Function
    Public Function 换算背景Str(ByVal H As Integer) As String
        Select Case H
            Case 1 : 换算背景Str = "碎花背景"
            Case 2 : 换算背景Str = "淡粉背景"
            Case 3 : 换算背景Str = "淡青背景"
            Case Else : 换算背景Str = "空白背景"
        End Select
    End Function
    Public Function Get提示串() As String
        Return 标题.返回定长Str后加空格(30) + 说明.返回定长Str后加空格(30) + 老师.返回定长Str后加空格(10)
    End Function
    Public Function 换算类型Str(ByVal H As Integer) As String
        Select Case H
            Case 1 : 换算类型Str = "规则与气"
            Case 2 : 换算类型Str = "吃子技巧"
            Case 3 : 换算类型Str = "对杀"
            Case 4 : 换算类型Str = "死活"
            Case 5 : 换算类型Str = "手筋"
            Case 6 : 换算类型Str = "定式"
            Case 7 : 换算类型Str = "实战讲解"
            Case 8 : 换算类型Str = "布局"
            Case 9 : 换算类型Str = "中盘"
            Case Else : 换算类型Str = "官子"
        End Select
    End Function
    Public Function 换算动画模式Str(ByVal H As Integer) As String
        Select Case H
            Case 1 : 换算动画模式Str = "无"
            Case 2 : 换算动画模式Str = "左边进入"
            Case 3 : 换算动画模式Str = "右边进入"
            Case 4 : 换算动画模式Str = "上边进入"
            Case 5 : 换算动画模式Str = "下边进入"
            Case Else
                换算动画模式Str = "闪烁出现"
        End Select
    End Function
    ''' <summary>
    ''' Reverse of 换算类型Str by linear search over codes 1..分类zs; returns 0 when the text matches no
    ''' label.
    ''' </summary>
    Public Function 由串Get类型H(ByVal S As String) As Integer
        For I As Integer = 1 To 分类zs
            If 换算类型Str(I) = S Then Return I
        Next I
        Return 0
    End Function
    Public Function 由串Get难度H(ByVal S As String) As Integer
        For I As Integer = 1 To 难度zs
            If 换算难度Str(I) = S Then Return I
        Next I
        Return 0
    End Function
    Public Function 由串Get背景H(ByVal S As String) As Integer
        For I As Integer = 1 To 背景zs
            If 换算背景Str(I) = S Then Return I
        Next I
        Return 0
    End Function
    Public Function 由串Get进入方式H(ByVal S As String) As Integer
        ' The bound of 6 mirrors the labels of 换算动画模式Str, the sixth being its Case Else.
        For I As Integer = 1 To 6
            If 换算动画模式Str(I) = S Then Return I
        Next I
        Return 0
    End Function
    ''' <summary>
    ''' Loads the default 机构 and 老师 from a two-line file, creating that file with "无" when it is
    ''' absent; every constructor goes through this file access, including the temporaries built in
    ''' 删除一题 and 插入一题.
    ''' </summary>
    Private Sub Init()
        If FClass.IsFileOk(Amain.MyQjF.默认机构老师文件名) Then
            FileOpen(1, Amain.MyQjF.默认机构老师文件名, OpenMode.Input)
            机构 = LineInput(1)
            老师 = LineInput(1)
            FileClose(1)
        Else
            机构 = "无"
            老师 = "无"
            FileOpen(1, Amain.MyQjF.默认机构老师文件名, OpenMode.Output)
            PrintLine(1, 机构)
            PrintLine(1, 老师)
            FileClose(1)
        End If
        难度 = 1 : 分类 = 1 : 背景 = 4
        标题 = "无" : 说明 = "无"
    End Sub
    Private Sub 串集toMe(ByVal C As Yu.串集)
        标题 = C.GetStr(1)
        说明 = C.GetStr(2)
        机构 = C.GetStr(3)
        老师 = C.GetStr(4)
        分类 = Val(C.GetStr(5))
        难度 = Val(C.GetStr(6))
        背景 = Val(C.GetStr(7))
        Z总数 = 0
        For I As Integer = 8 To C.串zs
            Z总数 = Z总数 + 1
            题J(Z总数) = C.GetStr(I)
        Next I
    End Sub
    ''' <summary>
    ''' Writes the exact layout that 串集toMe reads, so 写入文件 followed by a load gives back the same
    ''' fields and items.
    ''' </summary>
    Public Function MeTo串集() As Yu.串集
        Dim C As New Yu.串集
        C.添加(标题)
        C.添加(说明)
        C.添加(机构)
        C.添加(老师)
        C.添加(分类.ToString)
        C.添加(难度.ToString)
        C.添加(背景.ToString)
        For I As Integer = 1 To Z总数
            C.添加(题J(I))
        Next I
        MeTo串集 = C
    End Function
    Public Sub 删除一题(ByVal H As Integer)
        ' Rebuilds the list through a temporary 讲义库, skipping position H; e.g. items A, B, C with
        ' H 2 end as A, C. An H outside 1..Z总数 leaves the items as they were but still marks the
        ' set modified.
        Dim T1 As New 讲义库
        For I As Integer = 1 To Z总数
            If I <> H Then T1.添加(题J(I))
        Next I
        Z总数 = 0
        For I As Integer = 1 To T1.Z总数
            添加(T1.题J(I))
        Next I
        is修改过 = True
    End Sub
    Public Sub 保存()
        ' Serialises the whole set into one string and hands it to the current collection under
        ' the current storage number.
        Dim T As String = MeTo串集.Meto大串
        Amain.MyQj.当前库集_.申请上传(Amain.MyQj.当前库存储号, T)
    End Sub
    Public Sub 添加(ByVal J As String)
        Z总数 = Z总数 + 1
        题J(Z总数) = J
        is修改过 = True
    End Sub
    Public Sub 添加_NO重复(ByVal J As String)
        ' IsHave returns the one-based position or 0, so any match stops the add.
        If IsHave(J) > 0 Then Exit Sub
        添加(J)
    End Sub
    Public Function IsHave(ByVal J As String) As Integer
        For I As Integer = 1 To Z总数
            If J = 题J(I) Then Return I
        Next I
        Return 0
    End Function
    Public Sub 插入一题(ByVal J As String, ByVal H As Integer)
        ' J is placed before the current item H, so H 1 puts it first; the existing items keep
        ' their order.
        Dim T1 As New 讲义库
        For I As Integer = 1 To Z总数
            If I = H Then T1.添加(J)
            T1.添加(题J(I))
        Next I
        Z总数 = 0
        For I As Integer = 1 To T1.Z总数
            添加(T1.题J(I))
        Next I
        is修改过 = True
    End Sub
End Class
End Namespace
