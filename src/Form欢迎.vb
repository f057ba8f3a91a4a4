' Fits the welcome form to the largest 16:9 box inside 全局变量Screen and centres it; for example,
' 1280x1024 gives 1280x720 at offset (0,152).
Imports 讲义输入.Yu.YuClass
Public Class Form欢迎

    Private Sub Form欢迎_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If 全局变量Screen.X / 全局变量Screen.Y < 16 / 9 Then
            Me.Size = New Point(全局变量Screen.X, 全局变量Screen.X * 9 / 16)
        Else
            Me.Size = New Point(全局变量Screen.Y * 16 / 9, 全局变量Screen.Y)
        End If
        Me.Location = New Point((全局变量Screen.X - Me.Width) / 2, (全局变量Screen.Y - Me.Height) / 2)
        Me.BringToFront()
    End Sub

End Class
