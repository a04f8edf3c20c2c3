''' <summary>
''' Écran du gagnant rouge, ouvert par Kumite sur chaque écran secondaire (kumite, kata drapeaux,
''' kata points). Label4 = nom, Label2 = équipe, Label5 = troisième champ, Label6 = catégorie,
''' PictureBox3 = photo du combattant, PictureBox1 = logo de l'événement.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sans bordure, la fenêtre couvre tout l'écran où Kumite l'a placée, y compris quand
        ' l'appelant (kata) ne la maximise pas lui-même. Les limites de l'écran sont posées avant
        ' la maximisation, qui reste sans effet sans gestionnaire de fenêtres (Mono sous X11).
        Me.Bounds = Screen.FromPoint(Me.Location).Bounds
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ' Nom (NomRouge en kumite, TextBox5 en kata points).
    Public Sub UpdateLabel4(texte As String)
        Label4.Text = texte
    End Sub

    ' Équipe (EquipeRouge, TextBox2).
    Public Sub UpdateLabel2(texte As String)
        Label2.Text = texte
    End Sub

    ' Troisième champ (TextBox1).
    Public Sub UpdateLabel5(texte As String)
        Label5.Text = texte
    End Sub

    ' Catégorie (TextBox20 ou TextBox21).
    Public Sub UpdateLabel6(texte As String)
        Label6.Text = texte
    End Sub

    ' Kata drapeaux : les mêmes champs, nommés d'après les zones de texte qui les alimentent.
    ' TextBox16 = nom.
    Public Sub UpdateTB16(texte As String)
        Label4.Text = texte
    End Sub

    ' TextBox15 = équipe.
    Public Sub UpdateTB15(texte As String)
        Label2.Text = texte
    End Sub

    ' TextBox14 = troisième champ.
    Public Sub UpdateTB14(texte As String)
        Label5.Text = texte
    End Sub

    ''' <summary>
    ''' Photo du combattant. Une image nulle garde l'image actuelle ; toute autre image est clonée,
    ''' l'appelant peut donc disposer de la sienne.
    ''' </summary>
    Public Sub Set3Image(img As Image)
        If img IsNot Nothing Then
            RemplacerImage(PictureBox3, DirectCast(img.Clone(), Image))
        End If
    End Sub

    ''' <summary>
    ''' Logo de l'événement, même règle que Set3Image.
    ''' </summary>
    Public Sub Set4Image(img As Image)
        If img IsNot Nothing Then
            RemplacerImage(PictureBox1, DirectCast(img.Clone(), Image))
        End If
    End Sub
End Class
