Namespace Yu

Module 动画音效
    Private Declare Auto Function PlaySound Lib "winmm.dll" (ByVal lpszSoundName As String, ByVal hModule As Int32, ByVal dwFlags As Int32) As Int32

    Const SND_FILENAME = &H20000
    Const SND_ALIAS = &H10000
    Const SND_SYNC = 0

    Public Sub 播放胜利()
        ' Static keeps one generator across calls.
        Static YY As New 随机数
        Dim H As Integer

        H = YY.返回一个随机数(32)
        Dim F As String = Amain.MyQjF.胜利音效目录文件名 & H.ToString & ".wav"
        My.Computer.Audio.Play(F, AudioPlayMode.Background)
    End Sub
    Public Sub 播放失败()
        Static YY As New 随机数
        Dim H As Integer

        H = YY.返回一个随机数(18)
        Dim F As String = Amain.MyQjF.失败音效目录文件名 & H.ToString & ".wav"
        My.Computer.Audio.Play(F, AudioPlayMode.Background)
    End Sub
End Module
End Namespace
