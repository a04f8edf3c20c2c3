Imports System.IO
Imports ClosedXML
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Partial Public Class Form13
    Private comboAction As New ComboBox()
    Private numericEditor As New NumericUpDown()
    Private LastExportedDataGridForm13 As List(Of Dictionary(Of String, Object))
    Private clickedRow As Integer = -1
    Private clickedColumn As Integer = -1
    ' Fichier de session, dans le dossier du programme, quel que soit le dossier courant qu'un
    ' dialogue de fichier a laissé.
    Private ReadOnly FichierSession As String = Path.Combine(Application.StartupPath, "dataKata13.csv")

    Private isDragging As Boolean = False
    Private startPoint As Point

    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If System.IO.File.Exists(FichierSession) Then
            Dim lignes = System.IO.File.ReadAllLines(FichierSession)
            If lignes.Length > 0 Then
                For Each ligne In lignes
                    ' A value containing ';' splits into extra fields here. A line with more
                    ' fields than the grid has columns would make Rows.Add fail during Load, so
                    ' it is skipped.
                    Dim valeurs = ligne.Split(";"c)
                    If valeurs.Length <= Me.DataGridView1.Columns.Count Then Me.DataGridView1.Rows.Add(valeurs)
                Next
            End If
        End If

        '//////////////////////// Code pour la position du formulaire\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\

        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Dim screenWidth As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim formWidth As Integer = Me.Width

        ' Right-aligns the form against the primary screen's working area. For example, a 1920 px
        ' wide area and a 1140 px wide form give Left = 780.
        Me.Left = screenWidth - formWidth
        Me.Top = 0
        Me.TopMost = True

        '//////Autre\\\\\\

        DataGridView1.AllowUserToAddRows = False
        ' Without the new-row placeholder disabled above, the grid would carry an extra empty row.
        ' With it disabled, every row is a real bout and the IsNewRow checks below never skip one.
        DataGridView1.RowHeadersVisible = False
        DateTimePicker1.Format = DateTimePickerFormat.Time
        DateTimePicker1.ShowUpDown = True

        '//////////////////////// Code pour les boutons dans les colonnes du DataGridView\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\

        If DataGridView1.Columns.Count = 0 Then

            ' Runs only when the grid has no columns; the designer already adds twelve.
            Dim colSupprimer As New DataGridViewButtonColumn()
            colSupprimer.Name = "Supprimer"
            colSupprimer.HeaderText = "🗑️"
            colSupprimer.Text = "🗑️"
            colSupprimer.UseColumnTextForButtonValue = True
            colSupprimer.Width = 30
            DataGridView1.Columns.Insert(0, colSupprimer)
            '////////////////////////
            Dim colModifier As New DataGridViewButtonColumn()
            colModifier.Name = "Modifier"
            colModifier.HeaderText = "✏️"
            colModifier.Text = "✏️"
            colModifier.UseColumnTextForButtonValue = True
            colModifier.Width = 30
            DataGridView1.Columns.Insert(1, colModifier)
            Dim colAjouter As New DataGridViewButtonColumn()
            colAjouter.Name = "Ajouter"
            colAjouter.HeaderText = "➕"
            colAjouter.Text = "➕"
            colAjouter.UseColumnTextForButtonValue = True
            colAjouter.Width = 30
            DataGridView1.Columns.Insert(2, colAjouter)

            DataGridView1.Columns.Add("Col1", "Champ 1")
            DataGridView1.Columns.Add("Col2", "Champ 2")
            DataGridView1.Columns.Add("Col3", "Champ 3")
            DataGridView1.Columns.Add("Col4", "Champ 4")
            DataGridView1.Columns.Add("Col5", "Champ 5")
            DataGridView1.Columns.Add("Col6", "Champ 6")
            DataGridView1.Columns.Add("Col7", "Champ 7")
            DataGridView1.Columns.Add("Col8", "Champ 8")
            DataGridView1.Columns.Add("Col9", "Heure")

        End If
        '//////Partie  ComboAction\\\\\\
        With comboAction
            .Visible = False
            .DropDownStyle = ComboBoxStyle.DropDown
            .Items.Clear()
            .Items.AddRange({
                "Combattant(e) Rouge",
                "Combattant(e) Bleu",
                "Toutes les données tels quels",
                "Annuler"
            })
        End With
        Me.Controls.Add(comboAction)
        AddHandler comboAction.SelectedIndexChanged, AddressOf ComboAction_SelectedIndexChanged
        '//////Partie Bloquage touches entrée pour evité erreur comboAction\\\\\\
        AddHandler comboAction.KeyPress, AddressOf comboAction_KeyPress

        '//////Partie  NumericEditor\\\\\\
        With numericEditor
            .Visible = False
            .Minimum = 1
            .Maximum = 100
            .DecimalPlaces = 0
            .BorderStyle = BorderStyle.FixedSingle
        End With
        Me.Controls.Add(numericEditor)
        ' Leave writes the value back, so an edit is committed as soon as focus moves elsewhere.
        AddHandler numericEditor.Leave, AddressOf NumericEditor_Leave

    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Column 0 is the delete button. CellClick returns early for it, so the two handlers never
        ' both act on one click.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            If MessageBox.Show("Supprimer cette ligne ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                DataGridView1.Rows.RemoveAt(e.RowIndex)
                Button3.Tag = Nothing
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ' Empêcher la saisie clavier (entrée bloquée) pour evité erreur comboAction
    Private Sub comboAction_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only character keys raise KeyPress. Arrow keys can still move the selection and raise
        ' SelectedIndexChanged.
        e.Handled = True
    End Sub

    '//////Modification dans le DataGrid V\\\\\\

    Private Sub NumericEditor_Leave(sender As Object, e As EventArgs)
        Dim pos As Point = CType(numericEditor.Tag, Point)
        ' Written back as a string, matching the values read from files.
        DataGridView1.Rows(pos.X).Cells(pos.Y).Value = numericEditor.Value.ToString()
        numericEditor.Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Vérifier si les champs sont remplis avant d'ajouter
        If String.IsNullOrWhiteSpace(TextBox2.Text) OrElse String.IsNullOrWhiteSpace(TextBox5.Text) Then
            MessageBox.Show("Veuillez remplir tous les champs avant d'ajouter.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Ajouter la ligne avec les valeurs des champs
        Dim row As Object() = {"🗑️", "✏️", "➕", NumericUpDown1.Value, TextBox2.Text, TextBox3.Text, TextBox1.Text, TextBox5.Text, TextBox4.Text, TextBox7.Text, TextBox6.Text, DateTimePicker1.Value.ToString("HH:mm:ss")}
        ' The Decimal tatami and the 24-hour time string fill columns 3 and 11. Only the two
        ' competitor names are required.
        DataGridView1.Rows.Add(row)

        ' Réinitialiser les champs après l'ajout
        NumericUpDown1.Value = 1
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox1.Clear()
        TextBox7.Clear()
        ' Affichage d'un message de succès
        MessageBox.Show("Données ajoutées au tableau avec succès.")
    End Sub

    '//////Partie Modification dans le DataGrid V\\\\\\
    '/////////// MAX \\\\\\\\\\\

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Retournez simplement si l'index de la ligne n'est pas valide
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex = 0 Then
            Exit Sub
        End If

        ' Définir l'index de la ligne et de la colonne cliquées
        clickedRow = e.RowIndex
        clickedColumn = e.ColumnIndex

        ' Cacher les contrôles éditables avant de repositionner
        comboAction.Visible = False
        numericEditor.Visible = False

        ' Fixed column indexes used by every handler: 0 delete, 1 edit, 2 send, 3 tatami, 4 to 6
        ' red name, team and kata, 7 to 9 blue name, team and kata, 10 category, 11 time.
        ' Reordering the grid columns means updating each of these indexes.
        If e.ColumnIndex = 3 Then

            ' Afficher le NumericUpDown pour l'édition
            Dim rectN As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            ' The editor is a child of the form, not of the grid, so the cell rectangle is
            ' converted from grid to screen to form coordinates.
            Dim screenPosN As Point = DataGridView1.PointToScreen(New Point(rectN.X, rectN.Y))
            Dim finalPosN As Point = Me.PointToClient(screenPosN)

            numericEditor.SetBounds(finalPosN.X, finalPosN.Y, rectN.Width, rectN.Height)

            Dim cellVal = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            ' The editor accepts only 1 to 100: a tatami cell holding 0 or 150 starts it at 1.
            If IsNumeric(cellVal) AndAlso Convert.ToDecimal(cellVal) >= numericEditor.Minimum AndAlso Convert.ToDecimal(cellVal) <= numericEditor.Maximum Then
                numericEditor.Value = Convert.ToDecimal(cellVal)
            Else
                numericEditor.Value = 1
            End If
            ' Tag holds the row in X and the column in Y, and NumericEditor_Leave reads them back
            ' in that order.
            numericEditor.Tag = New Point(e.RowIndex, e.ColumnIndex)
            numericEditor.Visible = True
            ' Controls added after the grid sit below it in z-order, so without this the editor
            ' would stay hidden behind the cell.
            numericEditor.BringToFront()
            numericEditor.Focus()

        ElseIf e.ColumnIndex = 4 OrElse e.ColumnIndex = 7 Then

            ' Afficher la combo box pour sélectionner l'action
            Dim rectAction As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            Dim screenPos As Point = DataGridView1.PointToScreen(New Point(rectAction.X, rectAction.Y))
            Dim finalPos As Point = Me.PointToClient(screenPos)

            ' Récupérer le nom du combattant pour afficher le prompt personnalisé
            Dim nomCombattant As String = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value?.ToString()

            comboAction.SetBounds(finalPos.X, finalPos.Y, rectAction.Width, rectAction.Height)
            ' The DropDown style is what lets Text show this prompt even though the prompt is not
            ' one of the items.
            comboAction.Text = $"[{nomCombattant}] Sélectionnez une action…"
            comboAction.Visible = True
            comboAction.BringToFront()
            comboAction.DroppedDown = True ' Forcer l'ouverture

        Else
            ' Vérifier s'il y a une instance de Kumite ouverte
            If Not Application.OpenForms().OfType(Of Kumite).Any() AndAlso e.ColumnIndex <> 1 Then
                Exit Sub
            End If
            ' The edit button in column 1 loads the row whether or not a Kumite form is open.

            ' Vérifier que la ligne est bien dans la table
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

            ' Si la colonne cliquée est la colonne Modifier, charger les données dans les champs
            If e.ColumnIndex = 1 Then


                ' Sélectionner la ligne dans le DataGridView
                DataGridView1.Rows(e.RowIndex).Selected = True

                ' Charger les données dans les champs de modification
                NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(Convert.ToDecimal(DataGridView1.Rows(e.RowIndex).Cells(3).Value), NumericUpDown1.Maximum))
                TextBox2.Text = DataGridView1.Rows(e.RowIndex).Cells(4).Value.ToString()   ' Nom Combattant(e) Rouge
                TextBox3.Text = DataGridView1.Rows(e.RowIndex).Cells(5).Value.ToString()    ' Équipe Combattant(e) Rouge
                TextBox1.Text = DataGridView1.Rows(e.RowIndex).Cells(6).Value.ToString()   ' Champ Kata
                TextBox5.Text = DataGridView1.Rows(e.RowIndex).Cells(7).Value.ToString()   ' Nom Combattant(e) Bleu
                TextBox4.Text = DataGridView1.Rows(e.RowIndex).Cells(8).Value.ToString()   ' Équipe Combattant(e) Bleu
                TextBox7.Text = DataGridView1.Rows(e.RowIndex).Cells(9).Value.ToString()  ' Champ Kata
                TextBox6.Text = DataGridView1.Rows(e.RowIndex).Cells(10).Value.ToString()    ' Catégorie


                ' Button6 saves into the row kept in this Tag, whichever cell is clicked before saving.
                Button3.Tag = e.RowIndex ' Stocke l'index de la ligne à modifier
                ' Affichage d'un message d'information
                MessageBox.Show("Modifiez les champs et cliquez sur 'Enregistrer'.")

            Else
                ' Vérifier s'il y a une instance de Kumite ouverte
                If Application.OpenForms().OfType(Of Kumite).Any() Then
                    ' Reached for column 2 and for columns 5, 6 and 8 to 11. Any of them sends the
                    ' whole row to the first open Kumite form.
                    Dim fKumiteCible As Kumite = Application.OpenForms().OfType(Of Kumite).First()
                    Dim selectedRow As DataGridViewRow = DataGridView1.Rows(e.RowIndex)

                    ' Demander confirmation pour transférer les données
                    Dim result As DialogResult = MessageBox.Show("Êtes-vous certain de vouloir transférer ces données ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = DialogResult.Yes Then
                        Try
                            ' Transférer les valeurs dans les champs du Kumite
                            fKumiteCible.TextBox16.Text = selectedRow.Cells(4).Value?.ToString() ' Combattant(e) Rouge (exemple dans une colonne spécifique)
                            fKumiteCible.TextBox15.Text = selectedRow.Cells(5).Value?.ToString() ' Équipe Combattant(e) Rouge
                            fKumiteCible.TextBox14.Text = selectedRow.Cells(6).Value?.ToString() ' Autre info liée
                            fKumiteCible.TextBox19.Text = selectedRow.Cells(7).Value?.ToString() ' Nom Combattant(e) Bleu
                            fKumiteCible.TextBox18.Text = selectedRow.Cells(8).Value?.ToString() ' Équipe Combattant(e) Bleu
                            fKumiteCible.TextBox17.Text = selectedRow.Cells(9).Value?.ToString() ' Info liée
                            fKumiteCible.Label29.Text = selectedRow.Cells(3).Value?.ToString()   ' Tatami
                            fKumiteCible.TextBox20.Text = selectedRow.Cells(10).Value?.ToString()    ' Autre info (par exemple catégorie)

                        Catch ex As Exception
                            MessageBox.Show("Erreur de transfert : " & ex.Message)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub
    '//////Transfert depuis le menudeDeroulant ComboBox \\\\\\
    Private Sub ComboAction_SelectedIndexChanged(sender As Object, e As EventArgs)

        ' Vérifier qu'un comboBox est bien sélectionné
        If clickedRow < 0 OrElse clickedColumn < 0 Then Exit Sub
        ' Both indexes are reset to -1 after each action, so a selection change not preceded by a
        ' cell click exits here.
        If comboAction.SelectedItem Is Nothing Then Exit Sub
        ' Vérifier s'il y a une instance de Kumite ouverte
        If Not Application.OpenForms().OfType(Of Kumite).Any() Then
            Exit Sub
        End If
        Dim fKumite As Kumite = Application.OpenForms().OfType(Of Kumite).First()

        ' Récupérer la ligne cliquée
        Dim selectedRow As DataGridViewRow = DataGridView1.Rows(clickedRow)
        ' "Annuler" matches no branch below, so choosing it only hides the combo.
        Dim action As String = comboAction.SelectedItem.ToString()

        ' A tatami or category cell that is Nothing throws on ToString below. The catch then shows
        ' the error and nothing is transferred.
        Try
            ' Récupérer les valeurs de la ligne sélectionnée (tatami et catégorie)
            Dim valeurTatami As String = selectedRow.Cells(3).Value.ToString()
            Dim valeurCategorie As String = selectedRow.Cells(10).Value.ToString()
            ' Selon l'action choisie, déterminer les colonnes à récupérer
            If action = "Combattant(e) Rouge" Then
                ' The chosen action picks the Kumite slot and the clicked column picks the source.
                ' A blue name clicked with "Combattant(e) Rouge" fills the red fields with the
                ' blue competitor's name, team and kata.
                If clickedColumn = 4 Then
                    ' Transférer toutes les données pour le Combattant(e) Rouge
                    fKumite.TextBox16.Text = selectedRow.Cells(4).Value.ToString()
                    fKumite.TextBox15.Text = selectedRow.Cells(5).Value.ToString()
                    fKumite.TextBox14.Text = selectedRow.Cells(6).Value.ToString()

                ElseIf clickedColumn = 7 Then
                    ' Transférer toutes les données pour le Combattant(e) Bleu
                    fKumite.TextBox16.Text = selectedRow.Cells(7).Value.ToString()
                    fKumite.TextBox15.Text = selectedRow.Cells(8).Value.ToString()
                    fKumite.TextBox14.Text = selectedRow.Cells(9).Value.ToString()
                End If
                fKumite.Label29.Text = valeurTatami
                fKumite.TextBox20.Text = valeurCategorie

            ElseIf action = "Combattant(e) Bleu" Then

                If clickedColumn = 4 Then
                    ' Transférer toutes les données pour le Combattant(e) Rouge
                    fKumite.TextBox19.Text = selectedRow.Cells(4).Value.ToString()
                    fKumite.TextBox18.Text = selectedRow.Cells(5).Value.ToString()
                    fKumite.TextBox17.Text = selectedRow.Cells(6).Value.ToString()

                ElseIf clickedColumn = 7 Then
                    ' Transférer toutes les données pour le Combattant(e) Bleu
                    fKumite.TextBox19.Text = selectedRow.Cells(7).Value.ToString()
                    fKumite.TextBox18.Text = selectedRow.Cells(8).Value.ToString()
                    fKumite.TextBox17.Text = selectedRow.Cells(9).Value.ToString()
                End If
                fKumite.Label29.Text = valeurTatami
                fKumite.TextBox20.Text = valeurCategorie

            ElseIf action = "Toutes les données tels quels" Then
                fKumite.TextBox16.Text = selectedRow.Cells(4).Value?.ToString() ' Combattant(e) Rouge (exemple dans une colonne spécifique)
                fKumite.TextBox15.Text = selectedRow.Cells(5).Value?.ToString() ' Équipe Combattant(e) Rouge
                fKumite.TextBox14.Text = selectedRow.Cells(6).Value?.ToString() ' Autre info liée
                fKumite.TextBox19.Text = selectedRow.Cells(7).Value?.ToString() ' Nom Combattant(e) Bleu
                fKumite.TextBox18.Text = selectedRow.Cells(8).Value?.ToString() ' Équipe Combattant(e) Bleu
                fKumite.TextBox17.Text = selectedRow.Cells(9).Value?.ToString() ' Info liée
                fKumite.Label29.Text = selectedRow.Cells(3).Value?.ToString()   ' Tatami
                fKumite.TextBox20.Text = selectedRow.Cells(10).Value?.ToString()    ' Autre info (par exemple catégorie)

            End If

        Catch ex As Exception
            MessageBox.Show("Erreur ComboBox : " & ex.Message)
        End Try

        ' Cacher la combo box après l'action
        comboAction.Visible = False
        clickedRow = -1
        clickedColumn = -1
        ' Without a kept choice, picking the same entry at the next opening raises
        ' SelectedIndexChanged again.
        comboAction.SelectedIndex = -1

    End Sub

    '//////Boutons Partie Modification dans le DataGrid V\\\\\\
    '/////////// MIN \\\\\\\\\\\


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        NumericUpDown1.Value = 1
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox1.Clear()
        TextBox7.Clear()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count = 0 Then
            MessageBox.Show("Aucune donnée à sauvegarder.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Vérifier si au moins une cellule de la DataGridView contient une valeur
        Dim hasData As Boolean = DataGridView1.Rows.Cast(Of DataGridViewRow)().Any(Function(row) Not row.IsNewRow AndAlso row.Cells.Cast(Of DataGridViewCell)().Any(Function(cell) Not String.IsNullOrWhiteSpace(Convert.ToString(cell.Value))))

        ' Rows added by Button2 store emoji text in their button cells, so such rows always count
        ' as having data.
        If Not hasData Then
            MessageBox.Show("Le tableau est vide. Ajoutez des données avant d'enregistrer.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Proposer un choix entre Excel et CSV
        Using saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            saveDialog.Title = "Sauvegarder les données"
            If saveDialog.ShowDialog() = DialogResult.OK Then
                ' The format follows the extension typed in the file name, not the filter entry
                ' selected in the dialog.
                Dim ext As String = Path.GetExtension(saveDialog.FileName).ToLower()
                If ext = ".csv" Then
                    Sauvegarder2EnCSV(saveDialog.FileName)
                ElseIf ext = ".xlsx" Then
                    Export2ToExcel(saveDialog.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    '//////////////////////// Code pour l'Enregistrement  CSV \\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\
    Private Sub Sauvegarder2EnCSV(cheminFichier As String)
        ' Overwrites any existing file. Values are written without quoting, so a ';' inside a name
        ' adds a field when the file is read back.
        Using writer As New StreamWriter(cheminFichier)
            ' Définir les colonnes à exclure (les colonnes boutons)
            Dim excludedColumnsCsv As New List(Of Integer) From {0, 1, 2}

            ' -------------------------
            ' Export des en-têtes (colonnes de DataGridView1)
            ' -------------------------
            Dim headers = DataGridView1.Columns.Cast(Of DataGridViewColumn).Where(Function(c) Not excludedColumnsCsv.Contains(c.Index)).Select(Function(c) c.HeaderText)
            writer.WriteLine(String.Join(";", headers))
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    ' Récupérer les cellules non exclues
                    Dim cells = row.Cells.Cast(Of DataGridViewCell)().Where(Function(cell) Not excludedColumnsCsv.Contains(cell.ColumnIndex)).Select(Function(cell) Convert.ToString(cell.Value))
                    writer.WriteLine(String.Join(";", cells))
                End If
            Next
        End Using
        MessageBox.Show("Données sauvegardées en CSV sans les boutons, alignées dès la colonne A.")
    End Sub

    '//////////////////////// Code pour l'Enregistrement  EXCEL \\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\

    Private Sub Export2ToExcel(filePath As String)
        ' Only IOException is caught. An access-denied error from Delete leaves this method before
        ' the export starts.
        If System.IO.File.Exists(filePath) Then
            Try
                System.IO.File.Delete(filePath)
            Catch ex As IO.IOException
                ' The fallback goes in the same folder, so bouts.xlsx becomes copie_bouts.xlsx. If
                ' that copy is also locked, SaveAs fails and the outer catch reports it.
                Dim newPath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(filePath), "copie_" & System.IO.Path.GetFileName(filePath))

                MessageBox.Show("Le fichier est ouvert dans Excel et ne peut pas être remplacé." & vbCrLf &
                            "Une copie a été enregistrée sous : " & newPath,
                            "Fichier verrouillé", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Mise à jour du chemin pour l'export
                filePath = newPath
            End Try
        End If
        Try
            Using wb As New XLWorkbook()
                Dim ws = wb.Worksheets.Add("Feuille1")

                ' Colonnes à exclure pour l'export Excel (les colonnes boutons)
                Dim excludedColumns As New List(Of Integer) From {0, 1, 2}
                ' With the twelve grid columns this count is 9, so the title spans A1 to I1.
                Dim visibleColumnCount As Integer = DataGridView1.Columns.Cast(Of DataGridViewColumn).Count(Function(col) Not excludedColumns.Contains(col.Index))

                ' Title
                ws.Cell(1, 1).Value = Label1.Text
                ws.Range(1, 1, 1, visibleColumnCount).Merge()
                With ws.Range(1, 1, 1, visibleColumnCount).Style
                    .Font.Bold = True
                    .Font.FontSize = 14
                    .Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                End With

                ' Écrire les en-têtes de DataGridView1 en excluant les colonnes non désirées
                Dim targetExcelColumn As Integer = 1
                ' This is the layout ChargerDepuis2Excel expects when reading back: title in row
                ' 1, headers in row 2, data from row 3.
                For j As Integer = 0 To DataGridView1.Columns.Count - 1
                    If Not excludedColumns.Contains(j) Then
                        ws.Cell(2, targetExcelColumn).Value = DataGridView1.Columns(j).HeaderText
                        ws.Cell(2, targetExcelColumn).Style.Font().Bold = True
                        targetExcelColumn += 1
                    End If
                Next

                ' Écrire les données
                Dim excelRow As Integer = 3
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If Not row.IsNewRow Then
                        targetExcelColumn = 1
                        For j As Integer = 0 To DataGridView1.Columns.Count - 1
                            If Not excludedColumns.Contains(j) Then
                                Dim cellValue = row.Cells(j).Value
                                ws.Cell(excelRow, targetExcelColumn).Value = If(cellValue IsNot Nothing AndAlso Not TypeOf cellValue Is DBNull, cellValue.ToString(), "")
                                targetExcelColumn += 1
                            End If
                        Next
                        excelRow += 1
                    End If
                Next

                wb.SaveAs(filePath)
            End Using
            MessageBox.Show("Fichier exporté avec succès : " & filePath)
        Catch ex As Exception
            MessageBox.Show("Erreur lors de l'export : " & ex.Message)
        End Try
    End Sub
    Private Function IsFile2InUse(filePath As String) As Boolean
        Try
            ' FileNotFoundException derives from IOException, so a missing file also returns True.
            Using fs As New System.IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                Return False ' Fichier libre
            End Using
        Catch ex As IO.IOException
            Return True  ' Fichier ouvert (bloqué)
        End Try
    End Function

    '//////////////////////// Code pour le Chargement  EXCEL \\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\

    Private Sub ChargerDepuis2Excel(cheminFichier As String)
        ' An unreadable workbook, or one open in the spreadsheet application, only gives a message.
        Try
            Using wb As New XLWorkbook(cheminFichier)
                Dim ws = wb.Worksheet(1)
                Dim usedRange = ws.RangeUsed()

                ' A file with a title and headers but no bouts has 2 used rows and is rejected. The
                ' list is cleared only after this check, so an empty or unreadable file leaves it as it
                ' was.
                If usedRange Is Nothing OrElse usedRange.RowCount() < 3 Then
                    MessageBox.Show("Fichier vide ou mal structuré.")
                    Exit Sub
                End If
                DataGridView1.Rows.Clear()
                DataGridView1.Columns.Clear()

                ' Désactivation pour éviter un redimensionnement coûteux
                DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

                ' Ajout des colonnes boutons
                Dim colBtnSupprimer2 As New DataGridViewButtonColumn()
                colBtnSupprimer2.Name = "Supprimer"
                colBtnSupprimer2.HeaderText = "🗑️"
                colBtnSupprimer2.Text = "🗑️"
                colBtnSupprimer2.UseColumnTextForButtonValue = True
                colBtnSupprimer2.Width = 30
                DataGridView1.Columns.Add(colBtnSupprimer2)

                Dim colBtnModifier2 As New DataGridViewButtonColumn()
                colBtnModifier2.Name = "Modifier"
                colBtnModifier2.HeaderText = "✏️"
                colBtnModifier2.Text = "✏️"
                colBtnModifier2.UseColumnTextForButtonValue = True
                colBtnModifier2.Width = 30
                DataGridView1.Columns.Add(colBtnModifier2)

                Dim colBtnAjouter2 As New DataGridViewButtonColumn()
                colBtnAjouter2.Name = "Ajouter"
                colBtnAjouter2.HeaderText = "➕"
                colBtnAjouter2.Text = "➕"
                colBtnAjouter2.UseColumnTextForButtonValue = True
                colBtnAjouter2.Width = 30
                DataGridView1.Columns.Add(colBtnAjouter2)

                ' Récupération des en-têtes depuis la 2e ligne du fichier Excel
                Dim columnCount = usedRange.ColumnCount()
                For col As Integer = 1 To columnCount
                    Dim headerText As String = ws.Cell(2, col).GetValue(Of String)()
                    Dim column As New DataGridViewTextBoxColumn()
                    ' The handlers shown address columns by index, so these names differ from the
                    ' designer's without affecting them.
                    column.Name = "Col" & col
                    column.HeaderText = headerText

                    ' Widths follow the grid's own column order, with 1 the tatami and 9 the time.
                    Select Case col
                        Case 1 : column.Width = 60
                        Case 2 : column.Width = 140
                        Case 3 : column.Width = 125
                        Case 4 : column.Width = 140
                        Case 5 : column.Width = 140
                        Case 6 : column.Width = 125
                        Case 7 : column.Width = 140
                        Case 8 : column.Width = 125
                        Case 9 : column.Width = 80
                        Case Else : column.Width = 100
                    End Select

                    DataGridView1.Columns.Add(column)
                Next

                ' Chargement des données à partir de la 3e ligne
                Dim rowCount = usedRange.RowCount()
                ' Absolute sheet rows are paired with the used range's row count. They line up only
                ' because the title occupies A1, which makes the range start at row 1.
                For r As Integer = 3 To rowCount
                    Dim newRow As New List(Of Object)
                    newRow.Add("🗑️")
                    newRow.Add("✏️")
                    newRow.Add("➕")
                    For c As Integer = 1 To usedRange.ColumnCount()
                        newRow.Add(ws.Cell(r, c).GetValue(Of String)())
                    Next
                    DataGridView1.Rows.Add(newRow.ToArray())
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

    '//////////////////////// Code pour le Chargement  CSV \\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\

    Private Sub ChargerDepuis2CSV(cheminFichier As String)
        ' The file is read before the list is cleared, so an unreadable one leaves it as it was.
        Try
            Dim lignes As String() = System.IO.File.ReadAllLines(cheminFichier)
            DataGridView1.Rows.Clear()

            If lignes.Length = 0 Then Exit Sub

            ' The grid keeps its columns and the header line is skipped. Each row gets the three
            ' button cells in front, as Button2 adds them, so ✏️, ➕ and dataKata13.csv keep their
            ' indexes.
            For i As Integer = 1 To lignes.Length - 1
                DataGridView1.Rows.Add(New Object() {"🗑️", "✏️", "➕"}.Concat(lignes(i).Split(";"c)).ToArray())
            Next
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub
    '//////Bouton de chargement de fichier
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Using openDialog As New OpenFileDialog()
            openDialog.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            openDialog.Title = "Charger un fichier"
            If openDialog.ShowDialog() = DialogResult.OK Then
                Dim ext As String = Path.GetExtension(openDialog.FileName).ToLower()
                If ext = ".csv" Then
                    ChargerDepuis2CSV(openDialog.FileName)
                ElseIf ext = ".xlsx" Then
                    ChargerDepuis2Excel(openDialog.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Vérifier si une ligne est sélectionnée
        If DataGridView1.CurrentRow Is Nothing Then
            MessageBox.Show("Aucune ligne active. Veuillez sélectionner une ligne.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Récupérer l'index de la ligne chargée par ✏️ (Button3.Tag), sinon de la ligne sélectionnée
        Dim selectedIndex As Integer = If(Button3.Tag IsNot Nothing AndAlso CInt(Button3.Tag) < DataGridView1.Rows.Count, CInt(Button3.Tag), DataGridView1.CurrentRow.Index)

        ' Mettre à jour la ligne sélectionnée avec les nouvelles valeurs des champs
        DataGridView1.Rows(selectedIndex).Cells(3).Value = NumericUpDown1.Value  ' Tatami
        DataGridView1.Rows(selectedIndex).Cells(4).Value = TextBox2.Text   ' Nom Combattant(e) Rouge
        DataGridView1.Rows(selectedIndex).Cells(5).Value = TextBox3.Text    ' Équipe Combattant(e) Rouge
        DataGridView1.Rows(selectedIndex).Cells(6).Value = TextBox1.Text   ' Champ Kata
        DataGridView1.Rows(selectedIndex).Cells(7).Value = TextBox5.Text   ' Nom Combattant(e) Bleu
        DataGridView1.Rows(selectedIndex).Cells(8).Value = TextBox4.Text   ' Équipe Combattant(e) Bleu
        DataGridView1.Rows(selectedIndex).Cells(9).Value = TextBox7.Text  ' Champ Kata
        DataGridView1.Rows(selectedIndex).Cells(10).Value = TextBox6.Text    ' Catégorie

        ' Affichage d'un message de succès
        MessageBox.Show("Modification enregistrée avec succès.")
    End Sub
    '//////\\\\\\
    Private Sub Form13_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Session file written on every close: all twelve cells per row, including the three
        ' button columns, and no header line. Form13_Load can then re-add each line at the same
        ' column indexes. This differs from the exported CSV, which drops columns 0 to 2 and
        ' starts with a header.
        Using writer As New StreamWriter(FichierSession)
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    Dim cells = row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) Convert.ToString(cell.Value))
                    writer.WriteLine(String.Join(";", cells))
                End If
            Next
        End Using
    End Sub
    '//////Bouton vidage de la liste \\\\\\
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If DataGridView1.Rows.Count > 0 Then
            Dim reponse As DialogResult = MessageBox.Show("Voulez-vous vraiment effacer toutes les lignes ?",
                                                      "Confirmation",
                                                      MessageBoxButtons.YesNo,
                                                      MessageBoxIcon.Question)
            If reponse = DialogResult.Yes Then
                ' The session file is rebuilt from the grid on close, so an emptied list stays
                ' empty in the next session.
                DataGridView1.Rows.Clear()
                Button3.Tag = Nothing
            End If
        End If
    End Sub
    '//////Bouton MoveWindows\\\\\\
    Private Sub Form13_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown

    End Sub
    Private Sub Form13_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove

    End Sub
    Private Function ExtraireDataGridView(dgv As DataGridView) As List(Of Dictionary(Of String, Object))
        Dim resultat As New List(Of Dictionary(Of String, Object))
        For Each row As DataGridViewRow In dgv.Rows
            If Not row.IsNewRow Then
                Dim rowData As New Dictionary(Of String, Object)
                For Each col As DataGridViewColumn In dgv.Columns
                    ' Keys are column Names. After a file load these are Col1 to Col9 or the CSV
                    ' headers rather than the designer names.
                    rowData(col.Name) = row.Cells(col.Index).Value
                Next
                resultat.Add(rowData)
            End If
        Next
        Return resultat
    End Function
    Private Sub TimerExporter_Tick(sender As Object, e As EventArgs) Handles TimerExporter.Tick

        LastExportedDataGridForm13 = ExtraireDataGridView(DataGridView1)

    End Sub

End Class
