' Stand-in for Windows Media Player's COM class MediaPlayer.MediaPlayer, which does not exist off
' Windows. Only Open is called: it plays the given WAV file.
Namespace Global.MediaPlayer
    Public Class MediaPlayer
        Public Sub Open(bstrFileName As String)
            Dim lecteur As New System.Media.SoundPlayer(bstrFileName)
            lecteur.Play()
        End Sub
    End Class
End Namespace
