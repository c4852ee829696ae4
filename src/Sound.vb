''' <summary>Plays a .wav file, such as Sound\pass.wav after a fingerprint is accepted; a missing file plays nothing.</summary>
Public Class Sound
    Public Shared Sub PlayWaveFile(ByVal path As String)
        If Not IO.File.Exists(path) Then Exit Sub
        Using player As New System.Media.SoundPlayer(path)
            player.Play()
        End Using
    End Sub
End Class
