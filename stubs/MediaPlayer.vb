' Stand-in for Windows Media Player's COM class MediaPlayer.MediaPlayer, which does not exist off
' Windows. Only Open is called: it plays the given WAV file, whose Windows path ("REP\beep2.wav")
' is turned into this system's.
Namespace Global.MediaPlayer
    Public Class MediaPlayer
        Public Sub Open(bstrFileName As String)
            Dim lecteur As New System.Media.SoundPlayer(bstrFileName.Replace("\"c, IO.Path.DirectorySeparatorChar))
            lecteur.Play()
        End Sub
    End Class
End Namespace
