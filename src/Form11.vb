''' <summary>
''' Choix d'une note de kata (0 à 10 au dixième) pour un des 28 boutons de note de Kumite.
''' La note est tapée puis validée par Entrée ou « Valider » ; Échap ou « Annuler » ferme sans
''' rien envoyer.
''' </summary>
Partial Public Class Form11
    Public Event ValueSelected(index As Integer, value As Decimal)

    ' Index reçu de Kumite (0 à 27), renvoyé tel quel avec la note choisie.
    Private ReadOnly indexNote As Integer

    Public Sub New(index As Integer)
        InitializeComponent()
        indexNote = index
    End Sub

    Private Sub Form11_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBox1.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Le point (pavé numérique) et la virgule sont tous deux acceptés, quelle que soit la
        ' langue de Windows. Une note hors de 0 à 10 ou avec plus d'un chiffre après la virgule
        ' est refusée plutôt que ramenée à la borne : « 85 » tapé pour 8,5 ne devient pas 10.
        Dim note As Decimal
        Dim texte As String = TextBox1.Text.Trim().Replace(","c, "."c)
        If Not Decimal.TryParse(texte, Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, note) _
            OrElse note > 10D OrElse note <> Math.Round(note, 1) Then
            MessageBox.Show("La note doit aller de 0 à 10, au dixième (ex. 8,5).", "Note invalide", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.SelectAll()
            TextBox1.Focus()
            Exit Sub
        End If

        RaiseEvent ValueSelected(indexNote, Math.Round(note, 1))
        Me.Close()
    End Sub
End Class
