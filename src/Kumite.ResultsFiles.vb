Imports System.Data.OleDb
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms
Imports System.Xml
Imports Bunifu
Imports ClosedXML.Excel
Imports Bunifu.Framework.Lib
Imports Newtonsoft.Json

Partial Public Class Kumite
    Inherits System.Windows.Forms.Form

#Region "Gestion Tableau"

    ''' <summary>
    ''' Exporte le contenu visible du DataGridView1 sans la colonne "Supprimer" vers un fichier Excel via ClosedXML.
    ''' </summary>
    ''' <param name="filePath">Chemin du fichier Excel à créer</param>
    Private Sub ExportToExcel(filePath As String)
        ' The existing file is deleted before anything is written. If the export fails later, no
        ' file is left at that path. Only IOException is handled here; any other exception from
        ' Delete reaches the caller, because the outer Try starts below.
        If File.Exists(filePath) Then
            Try
                ' Essaye de supprimer le fichier s'il existe pour vérifier le verrouillage
                File.Delete(filePath)
            Catch ex As IOException
                ' Fichier verrouillé, on sauvegarde avec un autre nom
                Dim newFilePath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(filePath),
                                                                   "copie_" & System.IO.Path.GetFileName(filePath))
                MessageBox.Show("Le fichier est ouvert dans Excel et ne peut pas être remplacé." & vbCrLf &
                                "Une copie a été enregistrée sous : " & newFilePath,
                                "Fichier verrouillé",
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                filePath = newFilePath
            End Try
        End If

        Try
            Using wb As New XLWorkbook()
                Dim ws = wb.Worksheets.Add("Feuille1")

                ' Titre fusionné (Label202.Text) sur la ligne 1
                ' On compte les colonnes visibles (sans "Supprimer")
                Dim visibleColCount As Integer = DataGridView1.Columns.Cast(Of DataGridViewColumn)().Where(Function(col) col.HeaderText.ToLower() <> "supprimer").Count()

                ' Affecter le titre dans la première cellule et fusionner jusqu'à la dernière colonne visible
                ws.Cell(1, 1).Value = Label202.Text
                ws.Range(1, 1, 1, visibleColCount).Merge()
                Dim styleTitle = ws.Range(1, 1, 1, visibleColCount).Style
                styleTitle.Font.Bold = True
                styleTitle.Font.FontSize = 14
                styleTitle.Alignment.Horizontal = XLAlignmentHorizontalValues.Center

                ' Écrire l'en-tête (sans "Supprimer")
                Dim columnIndex As Integer = 1
                For i As Integer = 0 To DataGridView1.Columns.Count - 1
                    Dim header As String = DataGridView1.Columns(i).HeaderText
                    If header.ToLower() <> "supprimer" Then
                        ws.Cell(2, columnIndex).Value = header
                        ws.Cell(2, columnIndex).Style.Font.Bold = True
                        columnIndex += 1
                    End If
                Next

                ' Écrire les données à partir de la troisième ligne
                Dim rowIndex As Integer = 3
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If row.IsNewRow Then Continue For
                    columnIndex = 1
                    For j As Integer = 0 To DataGridView1.Columns.Count - 1
                        Dim header As String = DataGridView1.Columns(j).HeaderText
                        If header.ToLower() = "supprimer" Then Continue For
                        Dim cellValue = row.Cells(j).Value
                        ' Values are written as text, so numbers arrive in Excel as strings.
                        ' Nothing and DBNull both become an empty cell.
                        ws.Cell(rowIndex, columnIndex).Value = If(cellValue IsNot Nothing AndAlso Not TypeOf cellValue Is DBNull, cellValue.ToString(), "")
                        columnIndex += 1
                    Next
                    rowIndex += 1
                Next

                wb.SaveAs(filePath)
            End Using

            MessageBox.Show("Fichier exporté avec succès : " & filePath)
        Catch ex As Exception
            MessageBox.Show("Erreur lors de l'export : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Vérifie si un fichier est ouvert par une autre application (comme Excel), en tentant de l'ouvrir en lecture/écriture exclusive.
    ''' </summary>
    ''' <param name="filePath">Chemin du fichier à tester</param>
    ''' <returns>True s'il est verrouillé, False sinon</returns>
    Private Function IsFileInUse(filePath As String) As Boolean
        Try
            ' Essaye d'ouvrir le fichier en écriture exclusive
            Using stream As New FileStream(filePath, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Return False ' Fichier accessible, donc pas verrouillé
            End Using
        Catch ex As IOException
            Return True ' Fichier verrouillé (ex: ouvert dans Excel)
        End Try
    End Function

    ''' <summary>
    ''' Charge des données depuis un fichier CSV dans le DataGridView1.
    ''' </summary>
    ''' <param name="cheminFichier">Chemin complet du fichier CSV à charger</param>
    Private Sub ChargerDepuisCSV(cheminFichier As String)
        ' Lecture de toutes les lignes du fichier CSV, avant de vider la grille : un fichier
        ' illisible la laisse telle quelle
        Try
            Dim allLines As String() = File.ReadAllLines(cheminFichier)

            ' Vide le DataGridView existant avant d’importer les nouvelles données
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()

            ' An empty file leaves the grid with no rows and no columns, because both were cleared
            ' above.
            If allLines.Length = 0 Then Return

            ' Lecture de la première ligne pour créer les colonnes dans le DataGridView
            ' Cette ligne doit contenir les en-têtes séparés par des points-virgules
            Dim headers = allLines(0).Split(";"c)
            For Each header In headers
                ' Ajoute une colonne avec le nom et l’étiquette (header)
                DataGridView1.Columns.Add(header, header)
            Next

            ' Parcours de toutes les autres lignes du fichier CSV
            For i As Integer = 1 To allLines.Length - 1
                ' Sépare chaque ligne par des points-virgules pour récupérer les cellules
                Dim cells = allLines(i).Split(";"c)
                ' Ajoute la ligne au DataGridView avec les valeurs correspondantes
                DataGridView1.Rows.Add(cells)
            Next
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Charge les données depuis un fichier Excel (.xlsx) dans le DataGridView1 en utilisant la librairie ClosedXML.
    ''' Les en-têtes sont lus sur la deuxième ligne de la première feuille.
    ''' Les données sont supposées commencer à partir de la troisième ligne (avec deux lignes d’en-tête).
    ''' </summary>
    ''' <param name="cheminFichier">Chemin complet du fichier Excel à charger</param>
    Private Sub ChargerDepuisExcel(cheminFichier As String)
        Try
            Using workbook As New XLWorkbook(cheminFichier)
                Dim worksheet = workbook.Worksheet(1)
                Dim range = worksheet.RangeUsed()
                ' The grid is cleared only once the workbook is open and its first sheet holds
                ' something, so an empty or unreadable file leaves it as it was.
                If range Is Nothing Then
                    MessageBox.Show("Fichier vide ou mal structuré.")
                    Exit Sub
                End If
                DataGridView1.Rows.Clear()
                DataGridView1.Columns.Clear()

                ' Supprimer is inserted as column 0 before the sheet's columns, because the
                ' CellContentClick handlers delete a row only when column index 0 is clicked. Each
                ' data row gets the matching "Supprimer" text in front (see the row loop below).
                DataGridView1.Columns.Add("Supprimer", "Supprimer")
                Dim colCount = range.ColumnCount()
                For col = 1 To colCount
                    Dim headerText = worksheet.Cell(2, col).GetValue(Of String)()
                    ' Columns are named Col1, Col2 and so on rather than by header text. The
                    ' name-based styling in the CellFormatting handlers therefore does not match
                    ' columns loaded this way.
                    DataGridView1.Columns.Add("Col" & col.ToString(), headerText)
                Next

                Dim rowCount = range.RowCount()
                ' This reads the layout that Export2ToExcel and ExportToExcel write: row 1 is the
                ' merged title, row 2 the headers, and data starts at row 3. ColumnCount and RowCount
                ' are counted from the used range, but cells are read from column 1 and row 1. The two
                ' agree only when the sheet starts at A1, as the export does. For example, an export
                ' with 3 visible columns and 4 data rows gives A1:C6, so colCount is 3 and rows 3 to 6
                ' are read.
                For rowIndex = 3 To rowCount
                    Dim rowValues As New List(Of String)
                    rowValues.Add("Supprimer")
                    For cellIndex = 1 To range.ColumnCount()
                        rowValues.Add(worksheet.Cell(rowIndex, cellIndex).GetValue(Of String)())
                    Next
                    DataGridView1.Rows.Add(rowValues.ToArray())
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

    ' 2. Suppression
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' Suppressions
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            DataGridView2.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
    End Sub

    Private Sub DataGridView2_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridView2.CurrentCellDirtyStateChanged
        ' Committing on every dirty change makes CellValueChanged fire as soon as a checkbox or
        ' combo cell changes, instead of when the cell loses focus.
        If DataGridView2.IsCurrentCellDirty Then
            DataGridView2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DataGridView2_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView2.CellFormatting
        ' Récupère le DataGridView source
        Dim dgv = CType(sender, DataGridView)

        ' On s’assure qu’on est bien sur une ligne de contenu (pas l’en-tête)
        If e.RowIndex >= 0 Then
            ' Récupère le nom de la colonne
            Dim columnName As String = dgv.Columns(e.ColumnIndex).Name

            ' Applique le style uniquement à ces colonnes
            If columnName = "TextboxData" OrElse columnName = "PointageData" OrElse columnName = "PenaliteData" OrElse columnName = "colText11" Then
                ' Style souligné en vert
                e.CellStyle.Font = New Font(dgv.Font, FontStyle.Underline)
                e.CellStyle.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting_1(sender As Object, e As DataGridViewCellFormattingEventArgs)
        ' Same name-based styling as DataGridView2's handler, which works on its sender.
        DataGridView2_CellFormatting(sender, e)
    End Sub

    Private Function GetDataTableFromDataGridView(dgv As DataGridView) As DataTable
        Dim dt As New DataTable()
        For Each col As DataGridViewColumn In dgv.Columns
            dt.Columns.Add(col.Name)
        Next
        For Each row As DataGridViewRow In dgv.Rows
            If Not row.IsNewRow Then
                dt.Rows.Add(row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray())
            End If
        Next
        Return dt
    End Function

    Private Sub Button126_Click(sender As Object, e As EventArgs) Handles Button126.Click
        If DataGridView1.Rows.Count = 0 Then
            MessageBox.Show("Aucune donnée à sauvegarder.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Using sfd As New SaveFileDialog()
            sfd.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            sfd.Title = "Sauvegarder les données"
            If sfd.ShowDialog() = DialogResult.OK Then
                Dim ext As String = System.IO.Path.GetExtension(sfd.FileName).ToLower()
                If ext = ".csv" Then
                    SauvegarderEnCSV(sfd.FileName)
                ElseIf ext = ".xlsx" Then
                    ExportToExcel(sfd.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    Private Sub Button127_Click(sender As Object, e As EventArgs) Handles Button127.Click
        Using ofd As New OpenFileDialog()
            ofd.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            ofd.Title = "Charger un fichier"
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim ext As String = System.IO.Path.GetExtension(ofd.FileName).ToLower()
                If ext = ".csv" Then
                    ChargerDepuisCSV(ofd.FileName)
                ElseIf ext = ".xlsx" Then
                    ChargerDepuisExcel(ofd.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Writes DataGridView1 in the format ChargerDepuisCSV reads: a header line, then one line a
    ''' row, values separated by ';'.
    ''' </summary>
    Private Sub SauvegarderEnCSV(cheminFichier As String)
        Using writer As New StreamWriter(cheminFichier)
            writer.WriteLine(String.Join(";", DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText)))
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    writer.WriteLine(String.Join(";", row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) Convert.ToString(cell.Value))))
                End If
            Next
        End Using
        MessageBox.Show("Données sauvegardées en CSV.")
    End Sub

    Private Sub Button128_Click(sender As Object, e As EventArgs) Handles Button128.Click
        ' Vérifie si la DataGridView contient des données
        If DataGridView2.Rows.Count = 0 Then
            MessageBox.Show("Aucune donnée à sauvegarder.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' ✅ Vérifie si au moins une cellule contient une valeur réelle (non vide)
        Dim hasRealData As Boolean = DataGridView2.Rows.Cast(Of DataGridViewRow)().Any(Function(row)
                                                                                           If Not row.IsNewRow Then
                                                                                               Return row.Cells.Cast(Of DataGridViewCell)().Any(Function(cell) Not String.IsNullOrWhiteSpace(Convert.ToString(cell.Value)))
                                                                                           End If
                                                                                           Return False
                                                                                       End Function)

        If Not hasRealData Then
            MessageBox.Show("Le tableau est vide. Ajoutez des données avant d’enregistrer.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Propose la boîte de sauvegarde
        Using sfd As New SaveFileDialog()
            sfd.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            sfd.Title = "Sauvegarder les données"

            If sfd.ShowDialog() = DialogResult.OK Then
                ' The format follows the extension of the chosen name, compared in lower case, not
                ' the selected filter. A typed name ending in anything else is rejected.
                Dim ext As String = System.IO.Path.GetExtension(sfd.FileName).ToLower()

                If ext = ".csv" Then
                    Sauvegarder2EnCSV(sfd.FileName)
                ElseIf ext = ".xlsx" Then
                    Export2ToExcel(sfd.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    Private Sub SaveDataGridView2ToXML(filePath As String)
        Dim dt As DataTable = GetDataTableFromDataGridView(DataGridView2)
        dt.TableName = "MesDonnees" ' 🔧 Nommage explicite de la table

        Dim ds As New DataSet("NewDataSet")
        ds.Tables.Add(dt)

        ' WriteSchema stores the column types and the table name with the data.
        ' LoadDataGridView2FromXML looks the table up by the name "MesDonnees", so both names must
        ' stay equal.
        ds.WriteXml(filePath, XmlWriteMode.WriteSchema)
        MessageBox.Show("Données enregistrées avec schéma dans un DataSet.", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LoadDataGridView2FromXML(filePath As String)
        Dim ds As New DataSet()
        ' With DTD processing prohibited, a file containing a DTD raises XmlException. With a null
        ' resolver, no external resources are fetched.
        Using reader As XmlReader = XmlReader.Create(filePath, New XmlReaderSettings() With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
            ds.ReadXml(reader)
        End Using

        ' Files saved by SaveDataGridView2ToXML or SaveDataGridView3ToXML always hold
        ' "MesDonnees". Any other XML leaves the grid unchanged.
        If ds.Tables.Contains("MesDonnees") Then
            DataGridView2.DataSource = ds.Tables("MesDonnees")
        Else
            MessageBox.Show("Aucune table 'MesDonnees' trouvée dans le fichier XML.")
        End If
    End Sub

    Private Sub Button129_Click(sender As Object, e As EventArgs) Handles Button129.Click
        Using ofd As New OpenFileDialog()
            ofd.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            ofd.Title = "Charger un fichier"

            If ofd.ShowDialog() = DialogResult.OK Then
                ' The loader follows the extension in lower case, so .CSV and .XLSX are accepted
                ' too.
                Dim ext As String = System.IO.Path.GetExtension(ofd.FileName).ToLower()

                If ext = ".csv" Then
                    ChargerDepuis2CSV(ofd.FileName)
                ElseIf ext = ".xlsx" Then
                    ChargerDepuis2Excel(ofd.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The header line sets the columns that MettreAJourLigneKumite fills by index. It needs at
    ''' least seven of them.
    ''' </summary>
    Private Sub ChargerKumiteDepuisCSV(chemin As String)
        DataGridView4.Rows.Clear()
        DataGridView4.Columns.Clear()

        Dim lines As String() = File.ReadAllLines(chemin)

        If lines.Length = 0 Then Return

        ' Créer les colonnes depuis l'entête
        Dim headers = lines(0).Split(";"c)
        For Each header In headers
            DataGridView4.Columns.Add(header, header)
        Next

        ' Lignes à partir de la seconde
        For i As Integer = 1 To lines.Length - 1
            Dim values = lines(i).Split(";"c)
            DataGridView4.Rows.Add(values)
        Next
    End Sub

    Private Sub MettreAJourLigneKumite()
        ' The column check comes before Rows.Add(), because adding a row needs columns. Cells 0 to
        ' 6 are filled by position, so the CSV header loaded by ChargerKumiteDepuisCSV must have
        ' its first seven columns in this order.
        If DataGridView4.Columns.Count < 7 Then Return
        If DataGridView4.Rows.Count = 0 Then DataGridView4.Rows.Add()

        ' Only the first row is updated. Any other rows are left as they are.
        With DataGridView4.Rows(0)
            .Cells(0).Value = TextBox1.Text
            .Cells(1).Value = TextBox2.Text
            .Cells(2).Value = Label1.Text
            .Cells(3).Value = NomRouge.Text
            .Cells(4).Value = EquipeRouge.Text
            .Cells(5).Value = TextBox4.Text
            .Cells(6).Value = TextBox3.Text
        End With
    End Sub

    Private Sub Sauvegarder2EnCSV(cheminFichier As String)
        ' The StreamWriter overwrites any existing file and writes UTF-8, which File.ReadAllLines
        ' reads back by default, so accented text survives the round trip.
        Using writer As New StreamWriter(cheminFichier)
            ' On écrit les en-têtes de colonnes
            Dim headers = DataGridView2.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText)
            writer.WriteLine(String.Join(";", headers))

            ' On écrit chaque ligne
            For Each row As DataGridViewRow In DataGridView2.Rows
                If Not row.IsNewRow Then
                    ' Every column is written, including Supprimer, so a reload through
                    ' ChargerDepuis2CSV rebuilds the same column count. Values are joined without
                    ' quoting, so a value containing ';' or a line break becomes extra cells or
                    ' lines on reload.
                    Dim cells = row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) Convert.ToString(cell.Value))
                    writer.WriteLine(String.Join(";", cells))
                End If
            Next
        End Using

        MessageBox.Show("Données sauvegardées en CSV.")
    End Sub

    Private Sub Export2ToExcel(filePath As String)
        ' The existing file is deleted before anything is written, so an export that fails later
        ' leaves no file at that path. Only IOException falls back to the "copie_" name.
        If File.Exists(filePath) Then
            Try
                ' Essaye de supprimer le fichier s'il existe pour vérifier le verrouillage
                File.Delete(filePath)
            Catch ex As IOException
                ' Fichier verrouillé, on sauvegarde avec un autre nom
                Dim newFilePath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(filePath),
                                                                   "copie_" & System.IO.Path.GetFileName(filePath))
                MessageBox.Show("Le fichier est ouvert dans Excel et ne peut pas être remplacé." & vbCrLf &
                                "Une copie a été enregistrée sous : " & newFilePath,
                                "Fichier verrouillé",
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                filePath = newFilePath
            End Try
        End If

        Try
            Using wb As New XLWorkbook()
                Dim ws = wb.Worksheets.Add("Feuille1")

                ' Titre fusionné (Label203.Text) sur la ligne 1
                ' On compte les colonnes visibles (sans "Supprimer")
                Dim visibleColCount As Integer = DataGridView2.Columns.Cast(Of DataGridViewColumn)().Where(Function(col) col.HeaderText.ToLower() <> "supprimer").Count()

                ' Affecter le titre dans la première cellule et fusionner jusqu'à la dernière colonne visible
                ws.Cell(1, 1).Value = Label203.Text
                ws.Range(1, 1, 1, visibleColCount).Merge()
                Dim styleTitle = ws.Range(1, 1, 1, visibleColCount).Style
                styleTitle.Font.Bold = True
                styleTitle.Font.FontSize = 14
                styleTitle.Alignment.Horizontal = XLAlignmentHorizontalValues.Center

                ' Écrire l'en-tête (sans "Supprimer")
                Dim columnIndex As Integer = 1
                For i As Integer = 0 To DataGridView2.Columns.Count - 1
                    Dim header As String = DataGridView2.Columns(i).HeaderText
                    If header.ToLower() <> "supprimer" Then
                        ws.Cell(2, columnIndex).Value = header
                        ws.Cell(2, columnIndex).Style.Font.Bold = True
                        columnIndex += 1
                    End If
                Next

                ' Écrire les données à partir de la troisième ligne
                Dim rowIndex As Integer = 3
                For Each row As DataGridViewRow In DataGridView2.Rows
                    If row.IsNewRow Then Continue For
                    columnIndex = 1
                    For j As Integer = 0 To DataGridView2.Columns.Count - 1
                        Dim header As String = DataGridView2.Columns(j).HeaderText
                        If header.ToLower() = "supprimer" Then Continue For
                        Dim cellValue = row.Cells(j).Value
                        ws.Cell(rowIndex, columnIndex).Value = If(cellValue IsNot Nothing AndAlso Not TypeOf cellValue Is DBNull, cellValue.ToString(), "")
                        columnIndex += 1
                    Next
                    rowIndex += 1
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
            ' A missing path also returns True, because FileNotFoundException derives from
            ' IOException.
            Using stream As New FileStream(filePath, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Return False ' Fichier accessible
            End Using
        Catch ex As IOException
            Return True ' Fichier verrouillé
        End Try
    End Function

    Private Sub ChargerDepuis2CSV(cheminFichier As String)
        ' Lecture de toutes les lignes du fichier CSV, avant de vider la grille : un fichier
        ' illisible la laisse telle quelle
        Try
            Dim allLines As String() = File.ReadAllLines(cheminFichier)

            ' Vide le DataGridView existant avant d’importer les nouvelles données
            DataGridView2.Rows.Clear()
            DataGridView2.Columns.Clear()

            ' An empty file leaves DataGridView2 with no rows and no columns.
            If allLines.Length = 0 Then Return

            ' Lecture de la première ligne pour créer les colonnes dans le DataGridView
            ' Cette ligne doit contenir les en-têtes séparés par des points-virgules
            Dim headers = allLines(0).Split(";"c)
            For Each header In headers
                ' Ajoute une colonne avec le nom et l’étiquette (header)
                DataGridView2.Columns.Add(header, header)
            Next

            ' Parcours de toutes les autres lignes du fichier CSV
            For i As Integer = 1 To allLines.Length - 1
                ' Sépare chaque ligne par des points-virgules pour récupérer les cellules
                Dim cells = allLines(i).Split(";"c)
                ' Ajoute la ligne au DataGridView avec les valeurs correspondantes
                DataGridView2.Rows.Add(cells)
            Next
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

    Private Sub ChargerDepuis2Excel(cheminFichier As String)
        Try
            Using workbook As New XLWorkbook(cheminFichier)
                Dim worksheet = workbook.Worksheet(1)
                Dim range = worksheet.RangeUsed()
                ' Cleared only once the workbook is open and not empty, as in ChargerDepuisExcel.
                If range Is Nothing Then
                    MessageBox.Show("Fichier vide ou mal structuré.")
                    Exit Sub
                End If
                DataGridView2.Rows.Clear()
                DataGridView2.Columns.Clear()

                ' Supprimer is inserted as column 0 before the sheet's columns, because
                ' DataGridView2_CellContentClick deletes a row only when column index 0 is clicked.
                DataGridView2.Columns.Add("Supprimer", "Supprimer")
                Dim colCount = range.ColumnCount()
                For col = 1 To colCount
                    Dim headerText = worksheet.Cell(2, col).GetValue(Of String)()
                    ' Columns are named Col1, Col2 and so on. The name-based styling in
                    ' DataGridView2_CellFormatting therefore does not match columns loaded this way.
                    DataGridView2.Columns.Add("Col" & col.ToString(), headerText)
                Next

                Dim rowCount = range.RowCount()
                ' Row 1 is the merged title and row 2 the headers, so data starts at row 3. This
                ' matches Export2ToExcel and assumes the used range starts at A1.
                For rowIndex = 3 To rowCount
                    Dim rowValues As New List(Of String)
                    rowValues.Add("Supprimer")
                    For cellIndex = 1 To range.ColumnCount()
                        rowValues.Add(worksheet.Cell(rowIndex, cellIndex).GetValue(Of String)())
                    Next
                    DataGridView2.Rows.Add(rowValues.ToArray())
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

#End Region

    ' 2. Suppression
    Private Sub DataGridView3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick
        ' Suppressions
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            DataGridView3.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub DataGridView3_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridView3.CurrentCellDirtyStateChanged
        If DataGridView3.IsCurrentCellDirty Then
            DataGridView3.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DataGridView3_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView3.CellFormatting
        ' Récupère le DataGridView source
        Dim dgv = CType(sender, DataGridView)

        ' On s’assure qu’on est bien sur une ligne de contenu (pas l’en-tête)
        If e.RowIndex >= 0 Then
            ' Récupère le nom de la colonne
            Dim columnName As String = dgv.Columns(e.ColumnIndex).Name

            ' Applique le style uniquement à ces colonnes
            If columnName = "TextboxData" OrElse columnName = "PointageData" OrElse columnName = "PenaliteData" OrElse columnName = "colText11" Then
                ' Style souligné en vert
                e.CellStyle.Font = New Font(dgv.Font, FontStyle.Underline)
                e.CellStyle.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub SaveDataGridView3ToXML(filePath As String)
        Dim dt As DataTable = GetDataTableFromDataGridView(DataGridView3)
        dt.TableName = "MesDonnees" ' 🔧 Nommage explicite de la table

        Dim ds As New DataSet("NewDataSet")
        ds.Tables.Add(dt)

        ds.WriteXml(filePath, XmlWriteMode.WriteSchema)
        MessageBox.Show("Données enregistrées avec schéma dans un DataSet.", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LoadDataGridView3FromXML(filePath As String)
        Dim ds As New DataSet()
        Using reader As XmlReader = XmlReader.Create(filePath, New XmlReaderSettings() With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
            ds.ReadXml(reader)
        End Using

        If ds.Tables.Contains("MesDonnees") Then
            DataGridView3.DataSource = ds.Tables("MesDonnees")
        Else
            MessageBox.Show("Aucune table 'MesDonnees' trouvée dans le fichier XML.")
        End If
    End Sub

    Private Sub Sauvegarder3EnCSV(cheminFichier As String)
        Using writer As New StreamWriter(cheminFichier)
            ' On écrit les en-têtes de colonnes
            Dim headers = DataGridView3.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText)
            writer.WriteLine(String.Join(";", headers))

            ' On écrit chaque ligne
            For Each row As DataGridViewRow In DataGridView3.Rows
                If Not row.IsNewRow Then
                    ' Every column is written, including Supprimer. Values are not quoted, so a
                    ' ';' inside a value splits it into two cells when read back.
                    Dim cells = row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) Convert.ToString(cell.Value))
                    writer.WriteLine(String.Join(";", cells))
                End If
            Next
        End Using

        MessageBox.Show("Données sauvegardées en CSV.")
    End Sub

End Class
