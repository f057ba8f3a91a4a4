''' <summary>
''' `播放胜利` sets the mode flag to True and the frame counter to -1, then shows this dialog modally.
''' Loading starts Timer1, whose tick handler has no body.
''' </summary>
Public Class Form播放胜利失败
    Dim MyMode As Boolean
    Dim MyZz As Integer '帧数

    Private Sub Form播放胜利失败_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub
    Public Sub 播放胜利()

        MyMode = True
        MyZz = -1
        Me.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


    End Sub


End Class
