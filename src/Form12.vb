' Keeps a list of fights, each row holding a tatami number, two fighters with their teams, another
' text field and a time of day, and passes chosen rows to an open Kumite window. Rows come from
' the input fields through Button2, from a CSV or xlsx file through Button5, or from data.csv in
' the program folder, which Form12_FormClosing writes and Form12_Load reads back. Every method
' addresses cells by index: 0 to 2 are the 🗑️, ✏️ and ➕ button columns and 3 onward hold the data,
' so the loaders and savers add or drop those three cells to keep the indexes aligned. Editing
' takes two steps: ✏️ copies a row into the inputs and leaves its index in Button3.Tag, then
' Button6 writes the inputs back to that row. CellClick also opens two overlays, a number editor
' for Tatami and an action list for the fighter columns, and shares clickedRow and clickedColumn
' with their handlers.
Imports System.IO
Imports ClosedXML
Imports ClosedXML.Excel

Public Class Form12

    ''' <summary>
    ''' A single drop-down is reused for every click in columns 4 and 6. Load adds it to the form,
    ''' not to the grid, so CellClick converts each cell position into form coordinates before
    ''' placing it.
    ''' </summary>
    Private comboAction As New ComboBox()
    ''' <summary>
    ''' Overlay editor for column 3, limited to 1 to 100 by Load. Its Tag carries the target cell as
    ''' a Point with the row in X and the column in Y, and NumericEditor_Leave reads it back.
    ''' </summary>
    Private numericEditor As New NumericUpDown()
    ''' <summary>
    ''' Set only by TimerExporter_Tick, which stores a fresh row-by-row snapshot from
    ''' ExtraireDataGridView.
    ''' </summary>
    Private LastExportedDataGridForm12 As List(Of Dictionary(Of String, Object))
    ''' <summary>
    ''' Cell behind the open comboAction. A value of -1 in either field means none is pending, and
    ''' ComboAction_SelectedIndexChanged resets both after an action so that a second selection
    ''' event does nothing.
    ''' </summary>
    Private clickedRow As Integer = -1
    Private clickedColumn As Integer = -1
    ' Fichier de session, dans le dossier du programme, quel que soit le dossier courant qu'un
    ' dialogue de fichier a laissé.
    Private ReadOnly FichierSession As String = Path.Combine(Application.StartupPath, "data.csv")

    ''' <summary>
    ''' Only column 0 reacts here. CellClick returns early for that column, so a delete click never
    ''' also opens an editor.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            Dim result = MessageBox.Show("Supprimer cette ligne ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                DataGridView1.Rows.RemoveAt(e.RowIndex)
                ' After the removal, the index stored by ✏️ may point at another row or past the
                ' end. It is dropped, and Button6 then falls back to CurrentRow.
                Button3.Tag = Nothing
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Form12_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Restores the grid saved by Form12_FormClosing. Each line holds every cell of a row,
        ' button cells included, so it can be passed to Rows.Add as it is.
        If System.IO.File.Exists(FichierSession) Then
            Dim lignes As String() = System.IO.File.ReadAllLines(FichierSession)
            If lignes.Length > 0 Then
                For Each ligne As String In lignes
                    Dim valeurs As String() = ligne.Split(";"c)
                    ' Fields are placed by position: field 0 goes to the 🗑️ column, field 3 to
                    ' Tatami and field 9 to Heures. Values are not quoted, so a ';' typed inside a
                    ' name becomes an extra field break: such a line is skipped, as Rows.Add
                    ' would fail on it and stop the Load.
                    If valeurs.Length <= DataGridView1.Columns.Count Then DataGridView1.Rows.Add(valeurs)
                Next
            End If
        End If

        ' ✅ Positionner cette fenêtre en haut à droite
        Me.StartPosition = FormStartPosition.Manual
        ' Pins the window to the top-right corner of the primary screen's working area. With a
        ' working width of 1920 and a form 400 wide, Left becomes 1520.
        Dim workingWidth As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim formWidth As Integer = Me.Width
        Me.Left = workingWidth - formWidth
        Me.Top = 0
        ' ✅ Toujours au premier plan
        Me.TopMost = True

        ' ✅ Configuration du DataGridView
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False

        ' Le DateTimePicker pour la saisie
        DateTimePicker1.Format = DateTimePickerFormat.Time
        ' Only the time of day is picked. Button2 stores it as 24-hour HH:mm:ss, so 2:05 PM
        ' becomes 14:05:00.
        DateTimePicker1.ShowUpDown = True

        ' ✅ Créer la colonne 🗑️ uniquement si aucune colonne n'existe
        If DataGridView1.Columns.Count = 0 Then
            ' Builds the ten-column layout that the rest of the form indexes by number: 0 🗑️, 1
            ' ✏️, 2 ➕, then Col1 to Col7 at indexes 3 to 9, in the same order as the array Button2
            ' adds.
            Dim btnCol As New DataGridViewButtonColumn()
            btnCol.Name = "Supprimer"
            btnCol.HeaderText = "🗑️"
            btnCol.Text = "🗑️"
            btnCol.UseColumnTextForButtonValue = True
            btnCol.Width = 30
            DataGridView1.Columns.Insert(0, btnCol)

            ' ✅ Créer la colonne ✏️ uniquement si aucune colonne n'existe
            Dim btnCol2 As New DataGridViewButtonColumn()
            btnCol2.Name = "Modifier"
            btnCol2.HeaderText = "✏️"
            btnCol2.Text = "✏️"
            btnCol2.UseColumnTextForButtonValue = True
            btnCol2.Width = 30
            DataGridView1.Columns.Insert(1, btnCol2)

            ' ✅ Créer la colonne ➕ uniquement si aucune colonne n'existe
            Dim btnCol3 As New DataGridViewButtonColumn()
            btnCol3.Name = "Ajouter"
            btnCol3.HeaderText = "➕"
            btnCol3.Text = "➕"
            btnCol3.UseColumnTextForButtonValue = True
            btnCol3.Width = 30
            DataGridView1.Columns.Insert(2, btnCol3)

            ' ✅ Ajouter d'autres colonnes de données
            DataGridView1.Columns.Add("Col1", "Champ 1")
            DataGridView1.Columns.Add("Col2", "Champ 2")
            DataGridView1.Columns.Add("Col3", "Champ 3")
            DataGridView1.Columns.Add("Col4", "Champ 4")
            DataGridView1.Columns.Add("Col5", "Champ 5")
            DataGridView1.Columns.Add("Col6", "Champ 6")
            DataGridView1.Columns.Add("Col7", "Heure")
        End If

        ' ActionBox
        With comboAction
            .Visible = False
            .DropDownStyle = ComboBoxStyle.DropDown  ' Permet le DroppedDown automatique
            .Items.Clear()
            ' ComboAction_SelectedIndexChanged compares the chosen text with these exact strings,
            ' so renaming an item here needs the same change there. Annuler matches no branch and
            ' only closes the list.
            .Items.AddRange({"Combattant(e) Rouge", "Combattant(e) Bleu", "Toutes les données tels quels", "Annuler"})
        End With
        ' As a control of the form, it draws over the grid wherever CellClick places it. The same
        ' holds for numericEditor below.
        Me.Controls.Add(comboAction)
        ' The handlers are attached in Load, which runs once per form instance, so each event
        ' reaches one handler.
        AddHandler comboAction.SelectedIndexChanged, AddressOf ComboAction_SelectedIndexChanged
        AddHandler comboAction.KeyPress, AddressOf comboAction_KeyPress


        ' Pour les heures
        With numericEditor
            .Visible = False
            ' When the editor opens, CellClick shows any existing Tatami value outside 1 to 100 as
            ' 1.
            .Minimum = 1
            .Maximum = 100
            .DecimalPlaces = 0
            .BorderStyle = BorderStyle.FixedSingle
        End With
        Controls.Add(numericEditor)
        AddHandler numericEditor.Leave, AddressOf NumericEditor_Leave


    End Sub

    ''' <summary>
    ''' Writes the editor's value back as text when focus leaves it, to the cell saved in Tag when
    ''' the editor opened. For example, Tag (4, 3) writes "7" into row 4, column 3, while Button2
    ''' stores the same column as a Decimal.
    ''' </summary>
    Private Sub NumericEditor_Leave(sender As Object, e As EventArgs)
        Dim cell As Point = CType(numericEditor.Tag, Point)
        DataGridView1.Rows(cell.X).Cells(cell.Y).Value = numericEditor.Value.ToString()
        numericEditor.Visible = False
    End Sub

    ''' <summary>
    ''' The prompt text set by CellClick is not an item of the list, and the DropDown style lets it
    ''' show. Blocking every key stops that style from accepting typed values.
    ''' </summary>
    Private Sub comboAction_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Empêche toute écriture libre
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Only the two inputs that feed cells 4 and 6 are required; the others may be empty and are
    ''' stored as empty strings. The row is built in grid order, ten values from the three icons to
    ''' the HH:mm:ss time, and Tatami goes in as the Decimal from NumericUpDown1, not as text.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' 1. Vérification : champs obligatoires
        If String.IsNullOrWhiteSpace(TextBox2.Text) OrElse
       String.IsNullOrWhiteSpace(TextBox5.Text) Then

            MessageBox.Show("Veuillez remplir tous les champs avant d'ajouter.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' 2. Ajouter une ligne avec les valeurs des champs
        Dim nouvelleLigne As Object() = {
        "🗑️", "✏️", "➕",                          ' 3 Icônes (colonnes de boutons)
        NumericUpDown1.Value,                        ' Tatami
        TextBox2.Text,                               ' Nom Combattant(e) Rouge
        TextBox3.Text,                              ' Équipe Combattant(e) Rouge
        TextBox5.Text,                               ' Nom Combattant(e) Bleu
        TextBox4.Text,                               ' Équipe Combattant(e) Bleu
        TextBox6.Text,                               ' Catégorie
        DateTimePicker1.Value.ToString("HH:mm:ss")   ' Heures
    }

        ' 3. Ajouter la ligne au DataGridView
        DataGridView1.Rows.Add(nouvelleLigne)

        ' 4. Réinitialiser les champs
        NumericUpDown1.Value = 1
        ' Only the inputs are reset. The DateTimePicker keeps its time for the next entry.
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()

        ' 5. Message de confirmation
        MessageBox.Show("Données ajoutées au tableau avec succès.")
    End Sub

    ''' <summary>
    ''' Routes a click by column. Column 3 opens the number overlay, 4 and 6 open the action list,
    ''' and 1 loads the row for editing. Any other column returns unless a Kumite window is open, in
    ''' which case the row is sent after confirmation.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 Then Return
        ' 🔒 Bloquer les clics sur la colonne Supprimer (0)
        If e.ColumnIndex = 0 Then Return
        ' Kept for ComboAction_SelectedIndexChanged, which runs later, when an item is picked.
        clickedRow = e.RowIndex
        clickedColumn = e.ColumnIndex
        ' Cacher les contrôles pendant le calcul
        comboAction.Visible = False
        numericEditor.Visible = False

        ' 📌 Si on clique sur Tatami (index 3) → afficher NumericUpDown
        If e.ColumnIndex = 3 Then
            ' GetCellDisplayRectangle is relative to the grid, but the overlay lives on the form.
            ' The corner therefore goes through screen coordinates into form-client ones;
            ' otherwise the editor would be offset by the grid's position.
            Dim cellRect As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            Dim screenPoint As Point = DataGridView1.PointToScreen(New Point(cellRect.X, cellRect.Y))
            Dim localPoint As Point = Me.PointToClient(screenPoint)

            numericEditor.SetBounds(localPoint.X, localPoint.Y, cellRect.Width, cellRect.Height)

            ' Charger la valeur existante si valide
            Dim valeurExistante = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            ' For example, a cell holding "12" opens at 12, while "0", "150", an empty cell or
            ' text opens at 1. NumericUpDown throws when Value is set outside Minimum to Maximum.
            If IsNumeric(valeurExistante) AndAlso Convert.ToDecimal(valeurExistante) >= numericEditor.Minimum AndAlso Convert.ToDecimal(valeurExistante) <= numericEditor.Maximum Then
                numericEditor.Value = Convert.ToDecimal(valeurExistante)
            Else
                numericEditor.Value = 1 ' valeur par défaut
            End If

            ' Sauvegarder les coordonnées pour le Leave
            numericEditor.Tag = New Point(e.RowIndex, e.ColumnIndex)

            ' Afficher
            numericEditor.Visible = True
            numericEditor.BringToFront()
            ' Focus is needed so that NumericEditor_Leave fires when the user moves on, since that
            ' handler is the only place the value is written back.
            numericEditor.Focus()
            Return
        End If

        ' 🔹 Sinon si clic sur colonne combattants (4 ou 6) => comboAction
        If (e.ColumnIndex = 4 OrElse e.ColumnIndex = 6) Then
            Dim cellRect As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            Dim screenPoint As Point = DataGridView1.PointToScreen(New Point(cellRect.X, cellRect.Y))
            Dim localPoint As Point = Me.PointToClient(screenPoint)
            ' The null-conditional read turns an empty cell into an empty name, shown as [] in the
            ' prompt.
            Dim valeurCase = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value?.ToString()

            comboAction.SetBounds(localPoint.X, localPoint.Y, cellRect.Width, cellRect.Height)
            comboAction.Text = $"[{valeurCase}] Sélectionnez une action…"
            comboAction.Visible = True
            comboAction.BringToFront()
            ' Opening the list at once lets a side be picked with a single click. SelectedIndex is
            ' -1 after each action, so picking any item raises SelectedIndexChanged.
            comboAction.DroppedDown = True
            Return
        End If

        ' From here on nothing happens unless a Kumite window is open, except in the ✏️ column,
        ' which never uses that window.
        If Not Application.OpenForms.OfType(Of Kumite).Any() AndAlso e.ColumnIndex <> 1 Then
            Return
        End If


        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return

        ' ✏️ SI clique sur la colonne ✏️ (modifier)
        If e.ColumnIndex = 1 Then
            ' Fills the inputs but leaves the row unchanged until Button6 is pressed. The row
            ' index is kept in Button3.Tag, where Button6 writes the changes back.
            DataGridView1.Rows(e.RowIndex).Selected = True

            ' 1) Remplissage des champs sans modifier l'existant
            NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(Convert.ToDecimal(DataGridView1.Rows(e.RowIndex).Cells(3).Value), NumericUpDown1.Maximum))
            ' The Tatami line above clamps cell 3 into NumericUpDown1's range, and Nothing
            ' converts to 0 and so to the minimum. Cells 4 to 8 go back into the inputs Button2
            ' read them from, TextBox5 and TextBox4 included in their crossed order. A cell left
            ' Nothing, as a short loaded line can leave it, makes ToString throw.
            TextBox2.Text = DataGridView1.Rows(e.RowIndex).Cells(4).Value.ToString()
            TextBox3.Text = DataGridView1.Rows(e.RowIndex).Cells(5).Value.ToString()
            TextBox5.Text = DataGridView1.Rows(e.RowIndex).Cells(6).Value.ToString()
            TextBox4.Text = DataGridView1.Rows(e.RowIndex).Cells(7).Value.ToString()
            TextBox6.Text = DataGridView1.Rows(e.RowIndex).Cells(8).Value.ToString()

            ' Stored for Button6. CellContentClick and Button7 clear it whenever rows are removed.
            Button3.Tag = e.RowIndex
            MessageBox.Show("Modifiez les champs et cliquez sur 'Enregistrer'.")

        ElseIf Application.OpenForms.OfType(Of Kumite).Any() Then
            ' Only the first open Kumite window receives the data. This branch is reached for
            ' column 2 and for columns 5, 7, 8 and 9 alike.
            Dim frmChild As Kumite = Application.OpenForms.OfType(Of Kumite).First()
            ' ➕ SI clique sur la colonne ➕ (envoyer vers Kumite)
            ' ✅ Récupérer la ligne
            Dim selectedRow As DataGridViewRow = DataGridView1.Rows(e.RowIndex)

            ' Demander confirmation
            Dim result As DialogResult = MessageBox.Show("Êtes-vous certain de vouloir transférer ces données ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                ' Cells 4 and 5 fill the red fields, 6 and 7 go to TextBox4 and TextBox3, cell 3
                ' goes to Label29 and cell 8 to TextBox22. The ?. operator turns an empty cell
                ' into Nothing, which a TextBox shows as empty text.
                Try
                    ' ✅ Envoyer les données selon les nouveaux index
                    frmChild.NomRouge.Text = selectedRow.Cells(4).Value?.ToString()
                    frmChild.EquipeRouge.Text = selectedRow.Cells(5).Value?.ToString()
                    frmChild.TextBox4.Text = selectedRow.Cells(6).Value?.ToString()
                    frmChild.TextBox3.Text = selectedRow.Cells(7).Value?.ToString()
                    frmChild.Label29.Text = selectedRow.Cells(3).Value?.ToString()
                    frmChild.TextBox22.Text = selectedRow.Cells(8).Value?.ToString()

                Catch ex As Exception
                    MessageBox.Show("Erreur de transfert : " & ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the item picked in comboAction to the first open Kumite window, using the row and
    ''' column that CellClick recorded. With a side item, the clicked fighter (cells 4 and 5, or 6
    ''' and 7) goes to that side; the third item copies the whole row with its sides unchanged.
    ''' </summary>
    Private Sub ComboAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Empêcher les erreurs de traitement intempestif
        If clickedRow < 0 OrElse clickedColumn < 0 Then Return
        If comboAction.SelectedItem Is Nothing Then Return

        ' Récupérer la fenêtre enfant
        Dim f As Kumite
        ' Without a Kumite window, the handler returns before the list is hidden and before
        ' clickedRow and clickedColumn are reset.
        If Not Application.OpenForms.OfType(Of Kumite).Any() Then Return
        f = Application.OpenForms.OfType(Of Kumite).First()

        Dim row As DataGridViewRow = DataGridView1.Rows(clickedRow)
        Dim action As String = comboAction.SelectedItem.ToString()

        Try
            ' Récupérer les infos de tatami et heures
            Dim tatami As String = row.Cells(3).Value.ToString()
            Dim heures As String = row.Cells(8).Value.ToString()

            ' Gérer l’action sélectionnée
            If action = "Combattant(e) Rouge" Then
                ' For example, clicking the blue name in column 6 and choosing the red item copies
                ' cells 6 and 7 into NomRouge and EquipeRouge and leaves the blue fields of Kumite
                ' untouched.
                If clickedColumn = 4 Then
                    f.NomRouge.Text = row.Cells(4).Value.ToString()
                    f.EquipeRouge.Text = row.Cells(5).Value.ToString()

                ElseIf clickedColumn = 6 Then
                    f.NomRouge.Text = row.Cells(6).Value.ToString()
                    f.EquipeRouge.Text = row.Cells(7).Value.ToString()
                End If

                f.Label29.Text = tatami
                f.TextBox22.Text = heures


            ElseIf action = "Combattant(e) Bleu" Then
                If clickedColumn = 4 Then
                    f.TextBox4.Text = row.Cells(4).Value.ToString()
                    f.TextBox3.Text = row.Cells(5).Value.ToString()
                ElseIf clickedColumn = 6 Then
                    f.TextBox4.Text = row.Cells(6).Value.ToString()
                    f.TextBox3.Text = row.Cells(7).Value.ToString()
                End If

                f.Label29.Text = tatami
                f.TextBox22.Text = heures

            ElseIf action = "Toutes les données tels quels" Then
                ' Copies both sides in the grid's own order, whichever of the two columns was
                ' clicked.
                f.NomRouge.Text = row.Cells(4).Value.ToString()
                f.EquipeRouge.Text = row.Cells(5).Value.ToString()

                f.TextBox4.Text = row.Cells(6).Value.ToString()
                f.TextBox3.Text = row.Cells(7).Value.ToString()

                f.Label29.Text = tatami
                f.TextBox22.Text = heures
            End If

        Catch ex As Exception
            MessageBox.Show("Erreur ComboBox : " & ex.Message)
        End Try

        ' Reached after a successful action and after a caught error alike.
        comboAction.Visible = False

        ' Réinitialiser pour éviter une exécution en double
        clickedRow = -1
        ' Setting SelectedIndex to -1 below raises this handler once more. It then stops at the
        ' first check, because both fields are already -1.
        clickedColumn = -1
        ' Sans choix retenu, reprendre la même action à l'ouverture suivante la déclenche encore.
        comboAction.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Clears the inputs only. Button3.Tag stays, so a later Button6 still writes to the row ✏️
    ''' loaded.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        NumericUpDown1.Value = 1
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
    End Sub

    ''' <summary>
    ''' Saves the grid through a dialog. The writer is chosen from the file's extension without
    ''' regard to case, so DATA.CSV goes to the CSV writer.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count = 0 Then
            MessageBox.Show("Aucune donnée à sauvegarder.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Vérifie s'il y a au moins une ligne non vide
        Dim hasData As Boolean = DataGridView1.Rows.
        Cast(Of DataGridViewRow)().
        Any(Function(row)
                ' Cells of the button columns count too. Rows from Button2 or from a load carry
                ' their icon text as a value, so only a row whose every cell is blank counts as
                ' empty.
                Return Not row.IsNewRow AndAlso
               row.Cells.Cast(Of DataGridViewCell)().
                   Any(Function(cell) Not String.IsNullOrWhiteSpace(Convert.ToString(cell.Value)))
            End Function)


        If Not hasData Then
            MessageBox.Show("Le tableau est vide. Ajoutez des données avant d'enregistrer.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Sauvegarde via SaveFileDialog
        Using dlg As New SaveFileDialog()
            dlg.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            dlg.Title = "Sauvegarder les données"

            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim ext As String = IO.Path.GetExtension(dlg.FileName).ToLower()
                If ext = ".csv" Then
                    Sauvegarder2EnCSV(dlg.FileName)
                ElseIf ext = ".xlsx" Then
                    Export2ToExcel(dlg.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Writes the data columns, index 3 onward, as ';'-separated text after a header line of
    ''' HeaderText. With ten grid columns each line holds seven fields, the layout ChargerDepuis2CSV
    ''' reads back.
    ''' </summary>
    Private Sub Sauvegarder2EnCSV(cheminFichier As String)
        ' A StreamWriter opened with only a path replaces any existing file and writes UTF-8.
        Using writer As New IO.StreamWriter(cheminFichier)

            ' ➤ Exclure les colonnes 0 à 2 (🗑️✏️➕)
            Dim indicesToExclude As New List(Of Integer) From {0, 1, 2}

            ' ➤ En-têtes (colonnes non exclues)
            Dim colonnes = DataGridView1.Columns.
            Cast(Of DataGridViewColumn)().
            Where(Function(c) Not indicesToExclude.Contains(c.Index)).
            Select(Function(c) c.HeaderText)
            writer.WriteLine(String.Join(";", colonnes))

            ' ➤ Données (colonnes non exclues)
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    Dim valeurs = row.Cells.
                    Cast(Of DataGridViewCell)().
                    Where(Function(cell) Not indicesToExclude.Contains(cell.ColumnIndex)).
                    Select(Function(cell) Convert.ToString(cell.Value))
                    ' Values are written unquoted, and Convert.ToString uses the current culture.
                    ' A ';' inside a name therefore adds a field when the file is read back.
                    writer.WriteLine(String.Join(";", valeurs))
                End If
            Next
        End Using

        MessageBox.Show("Données sauvegardées en CSV sans les boutons, alignées dès la colonne A.")
    End Sub

    ''' <summary>
    ''' Builds a new workbook with a merged title in row 1, headers in row 2 and one data row per
    ''' grid row from row 3, leaving out the three button columns.
    ''' </summary>
    Private Sub Export2ToExcel(filePath As String)
        ' The old file is deleted first. If that fails with an IOException, for example while the
        ' workbook is open elsewhere, the export goes to the same name with a copie_ prefix in the
        ' same folder, so tournoi.xlsx becomes copie_tournoi.xlsx.
        If System.IO.File.Exists(filePath) Then
            Try
                System.IO.File.Delete(filePath)
            Catch ex As System.IO.IOException
                Dim newPath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(filePath), "copie_" & System.IO.Path.GetFileName(filePath))
                MessageBox.Show("Le fichier est ouvert dans Excel et ne peut pas être remplacé." & vbCrLf &
                            "Une copie a été enregistrée sous : " & newPath, "Fichier verrouillé", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                filePath = newPath
            End Try
        End If

        Try
            Using wb As New XLWorkbook()
                Dim ws = wb.Worksheets.Add("Feuille1")

                ' ➤ Colonnes ignorées (🗑️✏️➕)
                Dim ignoredIndexes As New List(Of Integer) From {0, 1, 2}

                ' ➤ Nombre de colonnes à afficher (sans les 3 colonnes ignorées)
                Dim nbColsToKeep = DataGridView1.Columns.Cast(Of DataGridViewColumn)().Count(Function(col) Not ignoredIndexes.Contains(col.Index))

                ' ➤ Titre principal
                ws.Cell(1, 1).Value = Label1.Text
                ' The title spans as many columns as are exported: ten grid columns minus three
                ' gives seven, so A1:G1 is merged.
                ws.Range(1, 1, 1, nbColsToKeep).Merge()
                With ws.Range(1, 1, 1, nbColsToKeep).Style
                    .Font.Bold = True
                    .Font.FontSize = 14
                    .Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                End With

                ' ➤ En-têtes (colonnes non ignorées)
                Dim excelColIndex As Integer = 1
                ' excelColIndex advances only for kept columns, so grid column 3 lands in sheet
                ' column A and the sheet stays aligned from A.
                For colIndex As Integer = 0 To DataGridView1.Columns.Count - 1
                    If ignoredIndexes.Contains(colIndex) Then Continue For
                    ws.Cell(2, excelColIndex).Value = DataGridView1.Columns(colIndex).HeaderText
                    ws.Cell(2, excelColIndex).Style.Font.Bold = True
                    excelColIndex += 1
                Next

                ' ➤ Données
                Dim rowIndex As Integer = 3 ' Ligne 1 : titre, Ligne 2 : en-têtes
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If row.IsNewRow Then Continue For
                    excelColIndex = 1
                    For colIndex As Integer = 0 To DataGridView1.Columns.Count - 1
                        If ignoredIndexes.Contains(colIndex) Then Continue For
                        Dim cellValue = row.Cells(colIndex).Value
                        ' Every value is written as text, so a Tatami of 2 becomes a text cell,
                        ' and Nothing or DBNull becomes an empty cell.
                        ws.Cell(rowIndex, excelColIndex).Value = If(cellValue IsNot Nothing AndAlso Not TypeOf cellValue Is DBNull, cellValue.ToString(), "")
                        excelColIndex += 1
                    Next
                    rowIndex += 1
                Next

                ' SaveAs sits inside the Try, so a failed save, including one on the copie_ path,
                ' ends in the error message instead of the success one.
                wb.SaveAs(filePath)
            End Using

            MessageBox.Show("Fichier exporté avec succès : " & filePath)
        Catch ex As Exception
            MessageBox.Show("Erreur lors de l'export : " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Tries an exclusive read-write open. Success means no other handle holds the file and returns
    ''' False. Any IOException returns True, and so does a missing file, since FileNotFoundException
    ''' derives from IOException.
    ''' </summary>
    Private Function IsFile2InUse(filePath As String) As Boolean
        Try
            Using stream As New FileStream(filePath, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Return False
            End Using
        Catch ex As IOException
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Expects the layout Export2ToExcel writes: row 2 gives the header texts and rows 3 onward the
    ''' values, while row 1 only counts toward the used range. The columns are rebuilt as the three
    ''' buttons plus Col1 to ColN, one per used sheet column.
    ''' </summary>
    Private Sub ChargerDepuis2Excel(cheminFichier As String)
        ' The list is cleared only once the file has been read and checked, so an empty, short or
        ' unreadable workbook leaves it as it was.
        Try
            Using wb As New XLWorkbook(cheminFichier)
                Dim ws = wb.Worksheet(1)
                Dim range = ws.RangeUsed()
                ' For a file from Export2ToExcel with four data rows, the used range spans rows 1
                ' to 6, so the check passes and rows 3 to 6 are loaded. A title and headers alone
                ' give 2 rows and stop here.
                If range Is Nothing OrElse range.RowCount() < 3 Then
                    MessageBox.Show("Fichier vide ou mal structuré.")
                    Exit Sub
                End If
                DataGridView1.Rows.Clear()
                DataGridView1.Columns.Clear()

                ' With auto-sizing off, the fixed widths set below stay as they are.
                DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

                ' 🗑️ Colonne Supprimer
                Dim btnSupprColonne As New DataGridViewButtonColumn()
                btnSupprColonne.Name = "Supprimer"
                btnSupprColonne.HeaderText = "🗑️"
                btnSupprColonne.Text = "🗑️"
                btnSupprColonne.UseColumnTextForButtonValue = True
                btnSupprColonne.Width = 30
                DataGridView1.Columns.Add(btnSupprColonne)

                ' ✏️ Colonne Modifier
                Dim btnModif As New DataGridViewButtonColumn()
                btnModif.Name = "Modifier"
                btnModif.HeaderText = "✏️"
                btnModif.Text = "✏️"
                btnModif.UseColumnTextForButtonValue = True
                btnModif.Width = 30
                DataGridView1.Columns.Add(btnModif)

                ' ➕ Colonne Ajouter
                Dim btnAdd As New DataGridViewButtonColumn()
                btnAdd.Name = "Ajouter"
                btnAdd.HeaderText = "➕"
                btnAdd.Text = "➕"
                btnAdd.UseColumnTextForButtonValue = True
                btnAdd.Width = 30
                DataGridView1.Columns.Add(btnAdd)

                ' Créer les colonnes de données
                For col As Integer = 1 To range.ColumnCount()
                    Dim nomColonne As String = ws.Cell(2, col).GetValue(Of String)()
                    Dim dgvCol As New DataGridViewTextBoxColumn()
                    dgvCol.Name = "Col" & col
                    dgvCol.HeaderText = nomColonne

                    ' Widths follow the sheet position, and from the eighth column on each gets
                    ' 100.
                    Select Case col
                        Case 1 : dgvCol.Width = 60
                        Case 2 : dgvCol.Width = 140
                        Case 3 : dgvCol.Width = 125
                        Case 4 : dgvCol.Width = 140
                        Case 5 : dgvCol.Width = 125
                        Case 6 : dgvCol.Width = 140
                        Case 7 : dgvCol.Width = 80
                        Case Else : dgvCol.Width = 100
                    End Select
                    DataGridView1.Columns.Add(dgvCol)

                Next

                ' Ajouter les données
                For row As Integer = 3 To range.RowCount()
                    ' Each row starts with the three icon values so the data keeps indexes 3
                    ' onward, the same as rows made by Button2.
                    Dim ligne As New List(Of Object)
                    ligne.Add("🗑️") ' Colonne 0
                    ligne.Add("✏️") ' Colonne 1
                    ligne.Add("➕") ' Colonne 2
                    For col As Integer = 1 To range.ColumnCount()
                        ' GetValue(Of String) returns every cell as text, so Tatami is loaded as a
                        ' string such as "2".
                        ligne.Add(ws.Cell(row, col).GetValue(Of String)())
                    Next
                    DataGridView1.Rows.Add(ligne.ToArray())
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Lines written by Sauvegarder2EnCSV come back as seven fields plus three icons, ten cells in
    ''' all. An empty file leaves the grid empty, because Clear has already run. A line with more
    ''' fields than the grid has columns makes Rows.Add throw, which ends the load and keeps the
    ''' rows added so far.
    ''' </summary>
    Private Sub ChargerDepuis2CSV(cheminFichier As String)
        ' The file is read before the list is cleared, so an unreadable one leaves it as it was.
        Try
            Dim lignes = File.ReadAllLines(cheminFichier)
            DataGridView1.Rows.Clear()

            If lignes.Length = 0 Then Exit Sub

            ' The grid keeps its columns and the header line is skipped. Each row gets the three
            ' button cells in front, as Button2 adds them, so ✏️, ➕ and data.csv keep their indexes.
            For i As Integer = 1 To lignes.Length - 1
                DataGridView1.Rows.Add(New Object() {"🗑️", "✏️", "➕"}.Concat(lignes(i).Split(";"c)).ToArray())
            Next
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of Button4: the lower-cased extension of the chosen file picks the loader.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Using dlg As New OpenFileDialog()
            dlg.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            dlg.Title = "Charger un fichier"

            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim ext As String = IO.Path.GetExtension(dlg.FileName).ToLower()
                If ext = ".csv" Then
                    ChargerDepuis2CSV(dlg.FileName)
                ElseIf ext = ".xlsx" Then
                    ChargerDepuis2Excel(dlg.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Cancels editing of a blank cell in column 2 and says why. Other columns, and filled cells,
    ''' edit normally.
    ''' </summary>
    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        If e.ColumnIndex = 2 Then
            Dim cellValue As Object = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If cellValue Is Nothing OrElse String.IsNullOrWhiteSpace(cellValue.ToString()) Then
                ' Empêche la modification
                e.Cancel = True
                MessageBox.Show("Impossible de modifier une cellule vide.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The changes go to the row that ✏️ loaded (Button3.Tag), whichever cell was clicked since;
    ''' with none loaded, to CurrentRow, the row holding the current cell.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Vérifier qu'une ligne est sélectionnée
        If DataGridView1.CurrentRow Is Nothing Then
            MessageBox.Show("Aucune ligne active. Veuillez sélectionner une ligne.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Modifier seulement les champs (3 à 8)
        Dim rowIndex As Integer = If(Button3.Tag IsNot Nothing AndAlso CInt(Button3.Tag) < DataGridView1.Rows.Count, CInt(Button3.Tag), DataGridView1.CurrentRow.Index)
        ' Tag is used only while it is below Rows.Count: with Tag 5 and four rows left after a
        ' load, CurrentRow is used instead. CurrentRow must still exist even when Tag picks the
        ' row. Cell 9, the time, is never changed here, and Tag is not cleared, so a second click
        ' writes to the same row.
        DataGridView1.Rows(rowIndex).Cells(3).Value = NumericUpDown1.Value
        DataGridView1.Rows(rowIndex).Cells(4).Value = TextBox2.Text
        DataGridView1.Rows(rowIndex).Cells(5).Value = TextBox3.Text
        DataGridView1.Rows(rowIndex).Cells(6).Value = TextBox5.Text
        DataGridView1.Rows(rowIndex).Cells(7).Value = TextBox4.Text
        DataGridView1.Rows(rowIndex).Cells(8).Value = TextBox6.Text

        MessageBox.Show("Modification enregistrée avec succès.")
    End Sub

    ''' <summary>
    ''' Saves every row, button cells included, with no header line, in the positional format
    ''' Form12_Load reads. An empty grid leaves an empty file, which loads as no rows.
    ''' </summary>
    Private Sub Form12_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Each close overwrites the session file in the program folder.
        Using writer As New StreamWriter(FichierSession)
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    ' For example, a row from Button2 becomes 🗑️;✏️;➕ followed by its seven data
                    ' fields, ten fields in all.
                    Dim line As String = String.Join(";", row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) Convert.ToString(cell.Value)))
                    writer.WriteLine(line)
                End If
            Next
        End Using
    End Sub


    ''' <summary>
    ''' After confirmation, clears every row and drops Button3.Tag, since no row remains for it.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Vérifier s'il y a des données
        If DataGridView1.Rows.Count > 0 Then
            Dim reponse = MessageBox.Show("Voulez-vous vraiment effacer toutes les lignes ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If reponse = DialogResult.Yes Then
                DataGridView1.Rows.Clear()
                Button3.Tag = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns one dictionary per row, skipping the new-row placeholder, that maps each column name
    ''' to that cell's Value. An empty grid gives an empty list.
    ''' </summary>
    Private Function ExtraireDataGridView(dgv As DataGridView) As List(Of Dictionary(Of String, Object))
        Dim donnees As New List(Of Dictionary(Of String, Object))

        For Each ligne As DataGridViewRow In dgv.Rows
            If ligne.IsNewRow Then Continue For

            Dim ligneDict As New Dictionary(Of String, Object)

            For Each col As DataGridViewColumn In dgv.Columns
                ' Keys are column names, which depend on how the columns were built: Column1 and
                ' so on from the designer, Col1 and so on after an Excel load.
                ligneDict(col.Name) = ligne.Cells(col.Index).Value
            Next

            donnees.Add(ligneDict)
        Next

        Return donnees
    End Function

    ''' <summary>
    ''' Each tick replaces the snapshot with a new list built from the grid as it stands.
    ''' </summary>
    Private Sub TimerExporter_Tick(sender As Object, e As EventArgs) Handles TimerExporter.Tick
        LastExportedDataGridForm12 = ExtraireDataGridView(DataGridView1)
    End Sub

End Class
