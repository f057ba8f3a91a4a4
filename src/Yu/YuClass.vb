Namespace Yu
Module YuClass
    ''' <summary>
    ''' The size of the primary screen: X is its width, Y its height.
    ''' </summary>
    Public ReadOnly Property 全局变量Screen() As Point
        Get
            Return New Point(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
        End Get
    End Property
    ''' <summary>
    ''' The top-left point that centres a W by H window on the screen.
    ''' </summary>
    Public Function 定位在屏幕中央(ByVal W As Integer, ByVal H As Integer) As Point
        Return New Point((全局变量Screen.X - W) \ 2, (全局变量Screen.Y - H) \ 2)
    End Function
    ''' <summary>
    ''' Shows the message modally. Mode 0 has only OK. Returns True when OK was clicked.
    ''' </summary>
    Public Function GetMsg(ByVal S As String, ByVal Mode As Integer) As Boolean
        Dim F As New FormGetMsg
        F.初始化(S, Mode)
        F.ShowDialog()
        Return F.Back
    End Function
End Module
End Namespace
