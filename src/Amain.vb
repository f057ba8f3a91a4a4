''' <summary>
''' Holds the program's shared state in four module-level structure variables and starts the program
''' from main. main fills them in a fixed order: the screen-based picture size, paths under the
''' executable's folder, the res folder check, the hidden 讲义库, the 讲义 helper objects and the MyQjMr
''' defaults. Only then does it read the command line and open Form讲义列表. 文件目录 must be set before
''' 起步目录预备 and before every path built on it, and MyQjSz is never assigned in this module.
''' </summary>
Module Amain
    '!---debug1
    Public MyQj As 全局
    Public MyQjF As 全局辅助
    Public MyQjSz As 设置
    Public MyQjMr As 默认
    Public Structure 全局
        Public 当前题_ As SH.讲义题
        Public 当前库_ As SH.讲义库
        Public 当前库集_ As SH.网络讲义库集合
        Public 当前申请10位 As String
        Public 隐形库 As SH.讲义库
        Public 当前题存储号 As Integer
        Public 当前库存储号 As Integer
        Public MePath As String	'自身运行目录
        Public 全局图P As Point	'全局变量，图片集大小
        Public 图片集P As Yu.图片集

        '---->设置模式通道
        Public 库集Mode As Integer
        '0 只管下载我的+
        '1 下载我的+本人上传
        Public 全局机构 As String
    End Structure

    Public Structure 全局辅助
        Public 版本 As Integer
        Public Is小字体 As Boolean

        Public 默认机构老师文件名 As String
        Public 胜利音效目录文件名 As String
        Public 失败音效目录文件名 As String

        Public 胜利动画目录文件名 As String
        Public 失败动画目录文件名 As String
        Public 隐形库文件名 As String
        Public JJ串 As SH.讲义文字串类
        Public JJ棋 As OBRONO.一个棋盘类
        Public JJ图 As SH.讲义图片类
        Public JJ棋_ As OBRONO.一个棋盘类

        Public 当前机构串 As Object

        Public 文件目录 As String

        Public 隐形图ZZ As Integer
        Public Is允许输入佳弈 As Boolean
    End Structure
    Public Structure 设置
        Public 棋盘, 黑子, 白子 As Bitmap
        Public 棋子size As Integer
        Public Is默认修改过 As Boolean
    End Structure
    Public Structure 默认
        Public 默认图形大小 As Int16
        Public 默认图形色Mode As Int16
        Public 默认棋盘n As Int16
        Public 默认子n As Int16
        Public 默认1调整n As Int16
        Public 默认11调整n As Int16
        Public 默认111调整n As Int16

        Public 默认Is粗字体 As Boolean
        Public 默认Is含线 As Boolean
        Public ABC彩色 As Int16
        Public 符号彩色 As Int16

        Public ABC字体大小 As Int16
        Public 符号字体大小 As Int16

        <VBFixedString(4)> Public 双汉字1 As String
        <VBFixedString(4)> Public 双汉字2 As String
        <VBFixedString(4)> Public 双汉字3 As String
        <VBFixedString(4)> Public 双汉字4 As String
        <VBFixedString(4)> Public 双汉字5 As String
        <VBFixedString(4)> Public 双汉字6 As String
        Public 默认双汉字调整n As Int16
    End Structure
    Public Sub 起步目录预备()
        ' Creates 文件目录 when IsDirOk reports it missing and then tells the user, so the later files
        ' under res have a folder to live in.
        If 讲义输入.LorveVia.FClass.IsDirOk(MyQjF.文件目录) = False Then
            Call 讲义输入.LorveVia.FClass.创建文件夹(MyQjF.文件目录)
            '暂时没有错误的说
            Call 讲义输入.Yu.YuClass.GetMsg("发现有目录缺失，已经帮您创建！", 0)
        End If
    End Sub
    Public Sub main()
        ' Picks mode 1 of the two 库集Mode values noted in 全局.
        MyQj.库集Mode = 1	'下载模式

        ' The picture area is 95% of 全局变量Screen.Y high and 1.2 times that wide, so a screen height
        ' of 1000 gives 950 by 1140; any fraction is rounded when stored in the Integer Point.
        MyQj.全局图P.Y = 讲义输入.Yu.YuClass.全局变量Screen.Y * 0.95
        MyQj.全局图P.X = MyQj.全局图P.Y * 1.2

        ' The trailing backslash lets every later path be built by plain concatenation.
        MyQj.MePath = My.Application.Info.DirectoryPath & "\"

        MyQjF.文件目录 = MyQj.MePath & "res\"

        Call 起步目录预备()
        MyQjF.默认机构老师文件名 = MyQjF.文件目录 & "jgls.txt"
        MyQjF.隐形库文件名 = MyQjF.文件目录 & "yxk"

        ' This is loaded only after the res folder is ensured, since its file lies inside that
        ' folder.
        MyQj.隐形库 = New 讲义输入.SH.讲义库(MyQjF.隐形库文件名)

        MyQjF.JJ串 = New 讲义输入.SH.讲义文字串类	'5
        MyQjF.JJ棋 = New 讲义输入.OBRONO.一个棋盘类	'5
        MyQjF.JJ棋_ = New 讲义输入.OBRONO.一个棋盘类		'6
        MyQjF.JJ图 = New 讲义输入.SH.讲义图片类	'7

        Call 默认参数初始化()

        ' FormGetMsg.写字 reads this flag to decide whether to shrink its text.
        MyQjF.Is小字体 = Form按钮选择.Is小字体()

        MyQjF.胜利音效目录文件名 = MyQj.MePath & "GoChess\sound\win\sound"
        MyQjF.失败音效目录文件名 = MyQj.MePath & "GoChess\sound\lost\sound"
        MyQjF.胜利动画目录文件名 = MyQj.MePath & "Media\2deff\zcm_"
        MyQjF.失败动画目录文件名 = MyQj.MePath & "Media\2deff\JXNL_"

        MyQj.图片集P = New 讲义输入.Yu.图片集(MyQjF.文件目录)	'4

        '---->发布身份信息
        If My.Application.CommandLineArgs.Count > 0 Then
            MyQj.全局机构 = My.Application.CommandLineArgs(0)

            ' With no argument, or with a first argument that is not exactly 10 characters long,
            ' End stops the whole process before any form opens.
            If Len(MyQj.全局机构) <> 10 Then
                End
            End If
            ' Only this exact value turns on Is允许输入佳弈; any other 10-character value leaves it off.
            If MyQj.全局机构 = "9999999999" Then
                MyQjF.Is允许输入佳弈 = True
            Else
                MyQjF.Is允许输入佳弈 = False
            End If
        Else
            End
        End If

        ' Runs the message loop and blocks until that form closes.
        Application.Run(讲义输入.Form讲义列表)
    End Sub
    Public Sub 默认参数初始化()

        MyQjMr.默认图形色Mode = 0
        MyQjMr.默认图形大小 = 40
        MyQjMr.默认棋盘n = 0
        MyQjMr.默认子n = 0
        MyQjMr.默认1调整n = 0
        MyQjMr.默认11调整n = 0
        MyQjMr.默认111调整n = 0

        MyQjMr.符号彩色 = 0
        MyQjMr.ABC彩色 = 1

        MyQjMr.默认Is粗字体 = True
        MyQjMr.默认Is含线 = False
        MyQjMr.ABC字体大小 = 4
        MyQjMr.符号字体大小 = 0

        MyQjMr.双汉字1 = "黑好"
        MyQjMr.双汉字2 = "白好"
        MyQjMr.双汉字3 = "两分"
        MyQjMr.双汉字4 = "脱先"
        MyQjMr.双汉字5 = "黒先"
        MyQjMr.双汉字6 = "白先"
        MyQjMr.默认双汉字调整n = 0

    End Sub
End Module
