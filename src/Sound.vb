''' <summary>
''' Plays the sound files that FormSounds lists.
''' </summary>
Module Sound
    Sub PlayWaveFile(ByVal fileName As String)
        My.Computer.Audio.Play(fileName)
    End Sub
End Module
