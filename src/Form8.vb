''' <summary>
''' Écran du minuteur autonome (onglet Minuteur de Kumite). Label22 = hh:mm:ss, Label23 = dixièmes,
''' Label1 = message (TextBox6), PictureBox4 = logo. Timer15, le départ, la pause, la remise à zéro
''' et les seuils de couleur de Kumite écrivent directement Label22 et Label23 et leurs couleurs.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Kumite place la fenêtre à l'origine de l'écran secondaire puis la maximise ; les limites de
        ' cet écran sont posées d'abord, la maximisation restant sans effet sans gestionnaire de
        ' fenêtres (Mono sous X11).
        Me.Bounds = Screen.FromPoint(Me.Location).Bounds
    End Sub

    ' Message libre recopié de TextBox6 à chaque frappe.
    Public Sub UpdateLabel1(texte As String)
        Label1.Text = texte
    End Sub

    ''' <summary>
    ''' Logo. Une image nulle garde l'image actuelle ; toute autre image est clonée.
    ''' </summary>
    Public Sub SetImage(img As Image)
        If img IsNot Nothing Then
            RemplacerImage(PictureBox4, DirectCast(img.Clone(), Image))
        End If
    End Sub

    ''' <summary>
    ''' Chrono de Timer10, déjà formaté "mm:ss:f" : la chaîne contient les dixièmes, Label23 est
    ''' donc vidé pour ne pas les afficher deux fois.
    ''' </summary>
    Public Sub MettreAJourChrono(texte As String)
        Label22.Text = texte
        Label23.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Appelé après le réglage du temps (Button73) et à l'ouverture de l'écran (ButtonOpenForm8),
    ''' deux moments où aucun tick ne rafraîchit l'écran. La visibilité suit l'argument ; le temps
    ''' et sa couleur sont repris de l'affichage de la console (Label184 / Label183), pour que
    ''' l'écran montre le temps réglé avant le départ.
    ''' </summary>
    Public Sub UpdateLabel22(visible As Boolean)
        Label22.Visible = visible
        Label23.Visible = visible

        Dim console As Kumite = Application.OpenForms.OfType(Of Kumite)().FirstOrDefault()
        If console Is Nothing OrElse console.Label184 Is Nothing Then Return

        Label22.Text = console.Label184.Text
        Label23.Text = console.Label183.Text
        Label22.ForeColor = console.Label184.ForeColor
        Label23.ForeColor = console.Label183.ForeColor
    End Sub
End Class
