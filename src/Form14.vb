''' <summary>
''' Liste des combattant(e)s du kata à points. Chaque ligne est une rencontre ; le bouton ➕
''' l'envoie dans l'onglet kata à points de Kumite. La liste est gardée d'une session à l'autre
''' dans dataKata14.csv, comme celle de Form13 dans dataKata13.csv.
''' </summary>
Partial Public Class Form14

    ' Fichier de session, dans le dossier du programme comme dataKata13.csv.
    Private ReadOnly FichierSession As String = Path.Combine(Application.StartupPath, "dataKata14.csv")

    ' Ligne chargée par ✏️ dans les champs, que Button6 remplace ; -1 quand aucune.
    Private ligneModifiee As Integer = -1

    Private Sub Form14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Une ligne par rencontre, toutes les cellules séparées par ';', sans en-tête. Une ligne
        ' qui n'a pas le nombre de colonnes de la grille est ignorée.
        If File.Exists(FichierSession) Then
            For Each ligne In File.ReadAllLines(FichierSession)
                Dim valeurs = ligne.Split(";"c)
                If valeurs.Length = DataGridView1.Columns.Count Then
                    DataGridView1.Rows.Add(valeurs)
                End If
            Next
        End If

        '//////////////////////// Code pour la position du formulaire\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\

        Me.StartPosition = FormStartPosition.Manual
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        Me.Top = 0
        Me.TopMost = True
    End Sub

    ' Colonnes de la grille : 0 supprimer, 1 modifier, 2 envoyer, 3 tatami, 4 à 6 nom, équipe et
    ' kata rouge, 7 à 9 nom, équipe et kata bleu, 10 catégorie.
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub

        Select Case e.ColumnIndex
            Case 0
                If MessageBox.Show("Supprimer cette ligne ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    DataGridView1.Rows.RemoveAt(e.RowIndex)
                    ligneModifiee = -1
                End If

            Case 1
                ' Charger la ligne dans les champs de modification
                Dim ligne As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
                Dim tatami As Decimal
                If Decimal.TryParse(Convert.ToString(ligne.Cells(3).Value), tatami) AndAlso tatami >= NumericUpDown1.Minimum AndAlso tatami <= NumericUpDown1.Maximum Then
                    NumericUpDown1.Value = tatami
                End If
                TextBox2.Text = Convert.ToString(ligne.Cells(4).Value)   ' Nom Combattant(e) Rouge
                TextBox3.Text = Convert.ToString(ligne.Cells(5).Value)   ' Équipe Combattant(e) Rouge
                TextBox1.Text = Convert.ToString(ligne.Cells(6).Value)   ' Kata Combattant(e) Rouge
                TextBox5.Text = Convert.ToString(ligne.Cells(7).Value)   ' Nom Combattant(e) Bleu
                TextBox4.Text = Convert.ToString(ligne.Cells(8).Value)   ' Équipe Combattant(e) Bleu
                TextBox7.Text = Convert.ToString(ligne.Cells(9).Value)   ' Kata Combattant(e) Bleu
                TextBox6.Text = Convert.ToString(ligne.Cells(10).Value)  ' Catégorie
                ligneModifiee = e.RowIndex
                MessageBox.Show("Modifiez les champs et cliquez sur 'Enregistrer la modification'.")

            Case 2
                EnvoyerVersKumite(DataGridView1.Rows(e.RowIndex))
        End Select
    End Sub

    '//////Transfert de la rencontre dans l'onglet kata à points de Kumite\\\\\\
    Private Sub EnvoyerVersKumite(ligne As DataGridViewRow)
        ' Vérifier s'il y a une instance de Kumite ouverte
        Dim fKumite As Kumite = Application.OpenForms().OfType(Of Kumite)().FirstOrDefault()
        If fKumite Is Nothing Then Exit Sub

        If MessageBox.Show("Êtes-vous certain de vouloir transférer ces données ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub

        Try
            fKumite.TextBox5.Text = Convert.ToString(ligne.Cells(4).Value)   ' Nom Combattant(e) Rouge
            fKumite.TextBox2.Text = Convert.ToString(ligne.Cells(5).Value)   ' Équipe Combattant(e) Rouge
            fKumite.TextBox1.Text = Convert.ToString(ligne.Cells(6).Value)   ' Kata Combattant(e) Rouge
            fKumite.TextBox13.Text = Convert.ToString(ligne.Cells(7).Value)  ' Nom Combattant(e) Bleu
            fKumite.TextBox12.Text = Convert.ToString(ligne.Cells(8).Value)  ' Équipe Combattant(e) Bleu
            fKumite.TextBox7.Text = Convert.ToString(ligne.Cells(9).Value)   ' Kata Combattant(e) Bleu
            fKumite.Label29.Text = Convert.ToString(ligne.Cells(3).Value)    ' Tatami
            fKumite.TextBox21.Text = Convert.ToString(ligne.Cells(10).Value) ' Catégorie
        Catch ex As Exception
            MessageBox.Show("Erreur de transfert : " & ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Vérifier si les champs sont remplis avant d'ajouter
        If String.IsNullOrWhiteSpace(TextBox2.Text) OrElse String.IsNullOrWhiteSpace(TextBox5.Text) Then
            MessageBox.Show("Veuillez saisir au moins le nom des deux combattant(e)s.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        DataGridView1.Rows.Add("🗑️", "✏️", "➕", NumericUpDown1.Value.ToString(), TextBox2.Text, TextBox3.Text, TextBox1.Text, TextBox5.Text, TextBox4.Text, TextBox7.Text, TextBox6.Text)
        ViderChamps()
        MessageBox.Show("Données ajoutées au tableau avec succès.")
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If ligneModifiee < 0 OrElse ligneModifiee >= DataGridView1.Rows.Count Then
            MessageBox.Show("Aucune ligne à modifier. Cliquez d'abord sur ✏️.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim ligne As DataGridViewRow = DataGridView1.Rows(ligneModifiee)
        ligne.Cells(3).Value = NumericUpDown1.Value.ToString()  ' Tatami
        ligne.Cells(4).Value = TextBox2.Text   ' Nom Combattant(e) Rouge
        ligne.Cells(5).Value = TextBox3.Text   ' Équipe Combattant(e) Rouge
        ligne.Cells(6).Value = TextBox1.Text   ' Kata Combattant(e) Rouge
        ligne.Cells(7).Value = TextBox5.Text   ' Nom Combattant(e) Bleu
        ligne.Cells(8).Value = TextBox4.Text   ' Équipe Combattant(e) Bleu
        ligne.Cells(9).Value = TextBox7.Text   ' Kata Combattant(e) Bleu
        ligne.Cells(10).Value = TextBox6.Text  ' Catégorie
        ligneModifiee = -1
        ViderChamps()
        MessageBox.Show("Modification enregistrée avec succès.")
    End Sub

    Private Sub ViderChamps()
        NumericUpDown1.Value = 1
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox1.Clear()
        TextBox5.Clear()
        TextBox4.Clear()
        TextBox7.Clear()
        TextBox6.Clear()
    End Sub

    '//////Bouton vidage de la liste \\\\\\
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If DataGridView1.Rows.Count > 0 AndAlso MessageBox.Show("Voulez-vous vraiment effacer toutes les lignes ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            DataGridView1.Rows.Clear()
            ligneModifiee = -1
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Form14_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Fichier de session réécrit à chaque fermeture, relu par Form14_Load.
        Using writer As New StreamWriter(FichierSession)
            For Each row As DataGridViewRow In DataGridView1.Rows
                writer.WriteLine(String.Join(";", row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) Convert.ToString(cell.Value))))
            Next
        End Using
    End Sub

End Class
