''' <summary>
''' Écran KO (Button119) : après un KO, le combattant au sol a dix secondes pour se relever. Le
''' compte à rebours part de 10 à l'appel de DemarrerChrono et s'arrête à 0, affiché en rouge.
''' </summary>
Public Class SecondaryScreenForm

    Private Const DureeKO As Integer = 10
    ' Le temps restant est recalculé à chaque tick à partir du chronomètre, comme pour Timer15 de
    ' Kumite, pour ne pas dériver si des ticks arrivent en retard.
    Private ReadOnly chrono As New Stopwatch()

    Public Sub DemarrerChrono()
        Label2.Text = DureeKO.ToString()
        Label2.ForeColor = Color.White
        chrono.Restart()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim restant As Double = DureeKO - chrono.Elapsed.TotalSeconds
        If restant <= 0 Then
            Timer1.Stop()
            chrono.Stop()
            Label2.Text = "0"
            Label2.ForeColor = Color.Red
        Else
            ' Secondes entamées : 10 pendant la première seconde, 1 pendant la dernière.
            Label2.Text = Math.Ceiling(restant).ToString()
        End If
    End Sub
End Class
