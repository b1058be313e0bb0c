''' <summary>
''' Plays the configured finish sound, falling back to a Windows ring if the file is missing, and
''' flags background loops so Sound_Stop acts only then.
''' </summary>
Module ModSound
    Public SoundPlayFlag As Boolean

    Public Sub Sound_Play(PlayMode As AudioPlayMode)
        Dim wf As String
        wf = SetData.MeasureFinishSoundFile
        ' While a loop plays, later calls return early and do not restart it.
        If SoundPlayFlag Then
            Exit Sub
        End If
        If System.IO.File.Exists(wf) = False Then
            wf = "C:\Windows\Media\Ring01.wav"
        End If
        My.Computer.Audio.Play(wf, PlayMode)
        If PlayMode = AudioPlayMode.BackgroundLoop Then SoundPlayFlag = True
    End Sub

    Public Sub Sound_Stop()

        If SoundPlayFlag = False Then Exit Sub
        My.Computer.Audio.Stop()
        SoundPlayFlag = False
    End Sub

End Module
