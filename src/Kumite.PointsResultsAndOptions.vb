' Adds the Kumite form's list tools, its window helpers and its link helpers. The DataGridView3
' list is loaded from and saved to .xlsx files through ClosedXML or to semicolon-separated CSV
' files. The xlsx layout is a merged title in row 1, headers in row 2 and data from row 3, and the
' writer and the loader both follow it. Click handlers swap competitor fields, bring up single
' instances of the list windows, toggle the KO windows on the other screens, connect clientSocket
' over TCP and list Bluetooth COM ports. Timers stop the alarm, pin the cursor and the form to a
' screen, and keep snapshots of the grids in the LastExported fields.
Imports System.Media
Imports System.IO.Ports
Imports System.Data.OleDb
Imports ClosedXML.Excel
Imports System.Management
Imports System.Runtime.InteropServices

Partial Public Class Kumite
    Inherits System.Windows.Forms.Form

#Region "DataGridView3 - Gestion Import/Export (Locaux)"
#Region "Sauvegarder3"
    ''' <summary>
    ''' Writes every DataGridView3 column except any whose header is "supprimer" in any case. Row 1
    ''' holds Label203's text merged over those columns, row 2 the headers and row 3 onward one line
    ''' per row, which is the layout ChargerDepuis3Excel reads back. Both failures, on the delete
    ''' and on the save, end in a message box rather than an exception.
    ''' </summary>
    Private Sub Export3ToExcel(filePath As String)
        If System.IO.File.Exists(filePath) Then
            Try
                System.IO.File.Delete(filePath)
            Catch ex As System.IO.IOException
                ' Only an IOException, such as a file held open by Excel, leads here. The workbook
                ' is then written next to the original under a "copie_" prefix, and the message
                ' naming that path appears before the save is attempted.
                Dim alternativePath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(filePath), "copie_" & System.IO.Path.GetFileName(filePath))
                MessageBox.Show("Le fichier est ouvert dans Excel et ne peut pas être remplacé." & vbCrLf & "Une copie a été enregistrée sous : " & alternativePath,
                            "Fichier verrouillé", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                filePath = alternativePath
            End Try
        End If

        Try
            Using workbook As New ClosedXML.Excel.XLWorkbook
                Dim ws As IXLWorksheet = workbook.Worksheets.Add("Feuille1")

                ' Titre
                Dim nbColonnesDonnees As Integer = DataGridView3.Columns.Cast(Of DataGridViewColumn)() _
                                           .Count(Function(col) col.HeaderText.ToLower() <> "supprimer")

                ' The title merge spans nbColonnesDonnees columns, the same count the header loop
                ' writes. With columns Supprimer, Nom and Club the count is 2, so the title covers
                ' A1:B1.
                ws.Cell(1, 1).Value = Label203.Text
                ws.Range(1, 1, 1, nbColonnesDonnees).Merge()
                With ws.Range(1, 1, 1, nbColonnesDonnees).Style
                    .Font.Bold = True
                    .Font.FontSize = 14
                    .Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                End With

                ' Entêtes
                Dim colIndex As Integer = 1
                ' colIndex only advances for kept columns, so skipped columns leave no gaps. In
                ' the example above, Nom goes to A2 and Club to B2.
                For i As Integer = 0 To DataGridView3.Columns.Count - 1
                    Dim header As String = DataGridView3.Columns(i).HeaderText
                    If header.ToLower() <> "supprimer" Then
                        ws.Cell(2, colIndex).Value = header
                        ws.Cell(2, colIndex).Style.Font.Bold = True
                        colIndex += 1
                    End If
                Next

                ' Données
                Dim rowIndex As Integer = 3
                ' The uncommitted new row at the bottom of the grid is skipped. The inner loop
                ' uses the same header test as the header loop, so each value lands under its own
                ' header.
                For Each row As DataGridViewRow In DataGridView3.Rows
                    If Not row.IsNewRow Then
                        colIndex = 1
                        For i As Integer = 0 To DataGridView3.Columns.Count - 1
                            Dim header As String = DataGridView3.Columns(i).HeaderText
                            If header.ToLower() <> "supprimer" Then
                                Dim cellValue = row.Cells(i).Value
                                ' Every value is stored as text, with Nothing and DBNull written
                                ' as an empty string, so numbers in the grid become text cells in
                                ' Excel.
                                ws.Cell(rowIndex, colIndex).Value = If(cellValue IsNot Nothing AndAlso Not TypeOf cellValue Is DBNull, cellValue.ToString(), "")
                                colIndex += 1
                            End If
                        Next
                        rowIndex += 1
                    End If
                Next

                ' The workbook is saved inside the Using block, before it is disposed. A failure
                ' here, for example when the "copie_" file is also locked, is reported by the
                ' outer Catch.
                workbook.SaveAs(filePath)
            End Using

            MessageBox.Show("Fichier exporté avec succès : " & filePath)
        Catch ex As Exception
            MessageBox.Show("Erreur lors de l'export : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opening the file for read-write with FileShare.None fails with an IOException whenever
    ''' another process holds it. A missing file also raises FileNotFoundException, which derives
    ''' from IOException, so it too yields True.
    ''' </summary>
    Private Function IsFile3InUse(filePath As String) As Boolean
        Try
            Using stream As New System.IO.FileStream(filePath, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.None)
                Return False
            End Using
        Catch ex As System.IO.IOException
            Return True
        End Try
    End Function
#End Region
#Region "Charger3"
    Private Sub ChargerDepuis3CSV(cheminFichier As String)
        ' The file is read before the grid is cleared, so an unreadable one leaves it as it was.
        Try
            Dim lignes = System.IO.File.ReadAllLines(cheminFichier)
            DataGridView3.Rows.Clear()
            DataGridView3.Columns.Clear()

            ' An empty file leaves the grid with no columns and no rows.
            If lignes.Length = 0 Then Return

            ' The first line gives both the name and the header text of each column. Fields are
            ' split on every ";" with no quote handling, so a semicolon inside a value moves the
            ' rest of that line one column to the right.
            Dim headers = lignes(0).Split(";"c)
            For Each header In headers
                DataGridView3.Columns.Add(header, header)
            Next

            For i = 1 To lignes.Length - 1
                Dim values = lignes(i).Split(";"c)
                DataGridView3.Rows.Add(values)
            Next
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Expects the layout Export3ToExcel writes: a title in row 1, headers in row 2 and data from
    ''' row 3 of the first worksheet. A "Supprimer" column is put in front of the read columns, so
    ''' each grid row has one more cell than the sheet row.
    ''' </summary>
    Private Sub ChargerDepuis3Excel(cheminFichier As String)
        Try
            Using workbook As New ClosedXML.Excel.XLWorkbook(cheminFichier)
                Dim ws As IXLWorksheet = workbook.Worksheet(1)
                Dim range As IXLRange = ws.RangeUsed()
                ' Cleared only once the workbook is open and not empty, as in ChargerDepuisExcel.
                If range Is Nothing Then
                    MessageBox.Show("Fichier vide ou mal structuré.")
                    Exit Sub
                End If
                DataGridView3.Rows.Clear()
                DataGridView3.Columns.Clear()

                ' Ajouter la colonne "Supprimer"
                DataGridView3.Columns.Add("Supprimer", "Supprimer")

                ' Créer les colonnes Col1, Col2, ... selon ce qu'il y a en ligne 2
                Dim nbColonnes = range.ColumnCount()
                ' The column count comes from the used range. Because the exported title is merged
                ' over every data column, the used range spans all the headers of row 2.
                For col = 1 To nbColonnes
                    Dim headerText As String = ws.Cell(2, col).GetValue(Of String)()
                    DataGridView3.Columns.Add("Col" & col.ToString(), headerText)
                Next

                ' Lire les données à partir de la ligne 3
                Dim nbLignes = range.RowCount()
                ' Rows are addressed by sheet row number, and the count is compared with them,
                ' which holds when the used range begins at row 1 as the title makes it. For a
                ' file with two data rows the range covers rows 1 to 4, so rows 3 and 4 are read.
                For row = 3 To nbLignes
                    Dim rowData As New List(Of String)

                    ' Each loaded row gets the text "Supprimer" in its first cell. Because of that
                    ' text, Button130 counts any loaded row as filled.
                    rowData.Add("Supprimer")

                    For col = 1 To range.ColumnCount()
                        rowData.Add(ws.Cell(row, col).GetValue(Of String)())
                    Next
                    DataGridView3.Rows.Add(rowData.ToArray())
                Next

            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur lors du chargement : " & ex.Message)
        End Try
    End Sub

    Private Sub Button131_Click(sender As Object, e As EventArgs) Handles Button131.Click
        Using dialog As New OpenFileDialog()
            dialog.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            dialog.Title = "Charger un fichier"

            If dialog.ShowDialog() = DialogResult.OK Then
                ' The extension is lower-cased, so "LISTE.CSV" is routed the same way as
                ' "liste.csv". Any other extension typed in the dialog gets the message and no
                ' loading.
                Dim extension As String = IO.Path.GetExtension(dialog.FileName).ToLower()

                If extension = ".csv" Then
                    ChargerDepuis3CSV(dialog.FileName)
                ElseIf extension = ".xlsx" Then
                    ChargerDepuis3Excel(dialog.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub
#End Region

    ''' <summary>
    ''' Saving is refused for an empty grid and for a grid whose rows all hold only blank cells,
    ''' before any dialog opens. Otherwise the chosen extension selects the CSV writer or
    ''' Export3ToExcel.
    ''' </summary>
    Private Sub Button130_Click(sender As Object, e As EventArgs) Handles Button130.Click
        If DataGridView3.Rows.Count = 0 Then
            MessageBox.Show("Aucune donnée à sauvegarder.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Rows.Count includes the new-row placeholder, so a grid with that row alone passes the
        ' first check. It is then rejected here, because new rows are skipped.
        Dim auMoinsUneLigneRemplie As Boolean = DataGridView3.Rows.Cast(Of DataGridViewRow)().Any(Function(row)
                                                                                                       If Not row.IsNewRow Then
                                                                                                           Return row.Cells.Cast(Of DataGridViewCell)().Any(Function(cell) Not String.IsNullOrWhiteSpace(Convert.ToString(cell.Value)))
                                                                                                       End If
                                                                                                       Return False
                                                                                                   End Function)

        If Not auMoinsUneLigneRemplie Then
            MessageBox.Show("Le tableau est vide. Ajoutez des données avant d’enregistrer.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Using saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Fichier Excel (*.xlsx)|*.xlsx|Fichier CSV (*.csv)|*.csv"
            saveDialog.Title = "Sauvegarder les données"

            If saveDialog.ShowDialog() = DialogResult.OK Then
                Dim extension As String = IO.Path.GetExtension(saveDialog.FileName).ToLower()

                If extension = ".csv" Then
                    Sauvegarder3EnCSV(saveDialog.FileName)
                ElseIf extension = ".xlsx" Then
                    Export3ToExcel(saveDialog.FileName)
                Else
                    MessageBox.Show("Extension non prise en charge.")
                End If
            End If
        End Using
    End Sub

#End Region

    ''' <summary>
    ''' Swaps the red side's name and team with TextBox4 and TextBox3, using one temporary string
    ''' for each pair.
    ''' </summary>
    Private Sub Button132_Click(sender As Object, e As EventArgs) Handles Button132.Click
        Dim tempName As String = NomRouge.Text
        NomRouge.Text = TextBox4.Text
        TextBox4.Text = tempName

        Dim tempEquipe As String = EquipeRouge.Text
        EquipeRouge.Text = TextBox3.Text
        TextBox3.Text = tempEquipe
    End Sub

    ''' <summary>
    ''' Each of the three pairs is swapped through the shared temp variable. Pressing the button
    ''' twice restores the original texts.
    ''' </summary>
    Private Sub Button133_Click(sender As Object, e As EventArgs) Handles Button133.Click
        Dim temp As String

        ' TextBox16 et TextBox19
        temp = TextBox16.Text
        TextBox16.Text = TextBox19.Text
        TextBox19.Text = temp

        ' TextBox14 et TextBox17
        temp = TextBox14.Text
        TextBox14.Text = TextBox17.Text
        TextBox17.Text = temp

        ' TextBox15 et TextBox18
        temp = TextBox15.Text
        TextBox15.Text = TextBox18.Text
        TextBox18.Text = temp

    End Sub

    Private Sub Button134_Click(sender As Object, e As EventArgs) Handles Button134.Click
        Dim temp As String

        ' TextBox5 et TextBox13
        temp = TextBox5.Text
        TextBox5.Text = TextBox13.Text
        TextBox13.Text = temp

        ' TextBox1 et TextBox7
        temp = TextBox1.Text
        TextBox1.Text = TextBox7.Text
        TextBox7.Text = temp

        ' TextBox2 et TextBox12
        temp = TextBox2.Text
        TextBox2.Text = TextBox12.Text
        TextBox12.Text = temp
    End Sub

    Private Sub Button135_Click(sender As Object, e As EventArgs) Handles Button135.Click
        ' OfType finds an open Form12 however it was opened. At most one is created from here, and
        ' a second click only brings it to the front.
        Dim existingForm As Form12 = Application.OpenForms.OfType(Of Form12)().FirstOrDefault()
        If existingForm IsNot Nothing Then
            ' Si une instance est déjà ouverte, la ramener au premier plan et lui donner le focus
            existingForm.BringToFront()
            existingForm.Focus()
        Else
            ' Si aucune instance n'est ouverte, créer une nouvelle instance
            Dim newForm As New Form12()
            newForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the KO windows. The first click opens one SecondaryScreenForm on each screen after
    ''' AllScreens(0) and starts its chrono, and the next click closes them all. With a single
    ''' screen it returns early, so KOOuverte keeps its value.
    ''' </summary>
    Private Sub Button119_Click(sender As Object, e As EventArgs) Handles Button119.Click
        If Screen.AllScreens.Length <= 1 Then
            MessageBox.Show("Aucun écran secondaire détecté.", "Erreur d'affichage", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If KOOuverte = False Then
            ' Index 0 is skipped, so three screens give two windows.
            For i As Integer = 1 To Screen.AllScreens.Length - 1
                Dim nouvelleFenetre As New SecondaryScreenForm()
                Dim ecran As Rectangle = Screen.AllScreens(i).Bounds

                nouvelleFenetre.StartPosition = FormStartPosition.Manual
                nouvelleFenetre.Location = ecran.Location
                nouvelleFenetre.WindowState = FormWindowState.Normal ' Ne pas maximiser directement
                ' Setting Bounds after choosing manual placement sizes the window to the whole
                ' screen, taskbar included, rather than to its working area.
                nouvelleFenetre.Bounds = ecran ' Force la fenêtre à s'ajuster à l'écran secondaire

                nouvelleFenetre.Show()

                ' Démarrage du chronomètre
                nouvelleFenetre.DemarrerChrono()

                ' Stocker la fenêtre pour pouvoir la fermer plus tard
                KOForms.Add(nouvelleFenetre)
            Next
            ' KOOuverte and KOForms change together, so the next click knows which windows to
            ' close.
            KOOuverte = True
        Else
            ' Fermer toutes les instances de KO ouvertes
            For Each form In KOForms
                ' Closing happens before Clear. Dropping the list first would leave the windows
                ' open with no reference to them.
                form.Close()
            Next
            KOForms.Clear()
            KOOuverte = False

        End If

    End Sub

    Private Sub Button136_Click(sender As Object, e As EventArgs) Handles Button136.Click
        Dim existingForm As Form13 = Application.OpenForms.OfType(Of Form13)().FirstOrDefault()
        If existingForm IsNot Nothing Then
            ' Si une instance est déjà ouverte, la ramener au premier plan et lui donner le focus
            existingForm.BringToFront()
            existingForm.Focus()
        Else
            ' Si aucune instance n'est ouverte, créer une nouvelle instance
            Dim newForm As New Form13()
            newForm.Show()
        End If
    End Sub

    Private Sub Button137_Click(sender As Object, e As EventArgs) Handles Button137.Click
        Dim existingForm As Form14 = Application.OpenForms.OfType(Of Form14)().FirstOrDefault()
        If existingForm IsNot Nothing Then
            ' Si une instance est déjà ouverte, la ramener au premier plan et lui donner le focus
            existingForm.BringToFront()
            existingForm.Focus()
        Else
            ' Si aucune instance n'est ouverte, créer une nouvelle instance
            Dim newForm As New Form14()
            newForm.Show()
        End If
    End Sub

    Private Sub TabPage14_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox23.KeyPress
        ' Only digits, dots and control keys such as Backspace get through. The text can still be
        ' a malformed address, and the Connect call in Button138 then raises the error.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    Private Sub Button138_Click(sender As Object, e As EventArgs) Handles Button138.Click
        ' Connects clientSocket to the other console typed in TextBox23 (IPv4) and TextBox24 (port),
        ' so that AjouterLigneKumite/Kata/Kata2 send each recorded bout there.
        Try
            ' Any previous connection is closed before a new client is created, so at most one
            ' clientSocket exists.
            If clientSocket IsNot Nothing Then clientSocket.Close()
            clientSocket = New Net.Sockets.TcpClient()
            ' Integer.Parse throws on an empty or non-numeric port, and Connect throws when the
            ' host refuses. In both cases the Catch shows the message, and clientSocket holds the
            ' new unconnected client.
            clientSocket.Connect(TextBox23.Text.Trim(), Integer.Parse(TextBox24.Text.Trim()))
            MessageBox.Show("Connecté à " & TextBox23.Text.Trim() & ":" & TextBox24.Text.Trim())
        Catch ex As Exception
            MessageBox.Show("Erreur de connexion : " & ex.Message)
        End Try
    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label49_Click(sender As Object, e As EventArgs) Handles Label49.Click

    End Sub

    Private Sub TabPage8_Click(sender As Object, e As EventArgs) Handles TabPage8.Click

    End Sub

    Private Sub CheckBoxAlarm1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAlarm1.CheckedChanged

    End Sub

    Private Sub TextBox23_TextChanged(sender As Object, e As EventArgs) Handles TextBox23.TextChanged

    End Sub

    ''' <summary>
    ''' The timer stops itself on its first tick, so it acts once as a delay that ends the sound
    ''' started elsewhere with player.
    ''' </summary>
    Private Sub alarmTimer_Tick(sender As Object, e As EventArgs) Handles alarmTimer.Tick
        alarmTimer.Stop()
        ' Arrêter l'alarme en stoppant l'audio
        If player IsNot Nothing Then
            player.Stop()
        End If

    End Sub' Arrête le son lorsque l'alarme est terminée

    Private Sub NumericUpDown76_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown76.ValueChanged
        ' The control is in seconds, so a value of 3 becomes an Interval of 3000 ms.
        alarmTimer.Interval = Convert.ToInt32(NumericUpDown76.Value) * 1000 ' Convertir les secondes en millisecondes
    End Sub

    Private Sub ListerPortsBluetoothDansListBox(lb As ListBox)
        lb.Items.Clear()
        ' The WMI query keeps only Plug and Play devices whose name contains "(COM", such as
        ' "Serial over Bluetooth link (COM5)". A NULL Name never matches LIKE, so the ToString
        ' below always has a value.
        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_PnPEntity WHERE Name LIKE '%(COM%'")

        For Each device As ManagementObject In searcher.Get()
            Dim name As String = device("Name").ToString()
            ' Contains is case-sensitive, so a name reading "bluetooth" in lower case is left out.
            If name.Contains("Bluetooth") OrElse name.Contains("HC-05") Then
                lb.Items.Add(name)
            End If
        Next
    End Sub

    Private Sub ListBoxBluetooth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxBluetooth.SelectedIndexChanged

    End Sub


    Private Sub Button139_Click(sender As Object, e As EventArgs) Handles Button139.Click
        ListerPortsBluetoothDansListBox(ListBoxBluetooth)
    End Sub

    Private Sub TabPage9_Click(sender As Object, e As EventArgs) Handles TabPage9.Click

    End Sub

    Private Sub TabPage18_Click(sender As Object, e As EventArgs) Handles TabPage18.Click

    End Sub

    Private Sub TabPage20_Click(sender As Object, e As EventArgs) Handles TabPage20.Click
    End Sub

    ''' <summary>
    ''' Cursor.Clip confines the pointer to the primary screen's bounds, so it cannot move onto the
    ''' other displays where the KO and tatami windows are shown.
    ''' </summary>
    Private Sub cursorLockTimer_Tick(sender As Object, e As EventArgs) Handles cursorLockTimer.Tick
        Dim primaryScreen As Rectangle = Screen.PrimaryScreen.Bounds
        Cursor.Clip = primaryScreen
        ' ES_CONTINUOUS with ES_SYSTEM_REQUIRED and ES_DISPLAY_REQUIRED keeps the system and the
        ' display from sleeping. It is reapplied on every tick together with the cursor clip.
        SetThreadExecutionState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED Or ES_DISPLAY_REQUIRED)
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub


    ' Méthode pour afficher ou cacher tous les Labels3 de tous les Tatami_forms
    Private Sub Button140_Click(sender As Object, e As EventArgs) Handles Button140.Click
        ' Each Label3 is flipped on its own, so labels that started in different states stay
        ' different. CheckBox16 instead sets all of them to one state.
        For Each tatamiForm In TatamiForms
            tatamiForm.Label3.Visible = Not tatamiForm.Label3.Visible ' Inverse la visibilité du Label3
        Next
    End Sub

    ' CheckBox pour afficher ou cacher tous les Labels3 de tous les Tatami_forms
    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged
        ' UpdateLabel3Visible receives the same value for every tatami window, which brings all of
        ' them back into line.
        For Each tatamiForm In TatamiForms
            tatamiForm.UpdateLabel3Visible(CheckBox16.Checked) ' Applique l'état du CheckBox
        Next
    End Sub


    ''' <summary>
    ''' Sizes the form to 85% of the first screen's working area and centres it there. For a
    ''' 1920×1040 working area at the origin, this gives 1632×884 at Left 144 and Top 78, using
    ''' integer division.
    ''' </summary>
    Private Sub Kumite_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Écran principal
        Dim primaryScreen = Screen.AllScreens(0)
        Dim workingArea As Rectangle = primaryScreen.WorkingArea
        Me.WindowState = FormWindowState.Normal

        ' Taille = 85% de l'écran principal
        Me.Width = CInt(workingArea.Width * 0.85)
        Me.Height = CInt(workingArea.Height * 0.85)

        Me.Left = workingArea.Left + (workingArea.Width - Me.Width) \ 2
        Me.Top = workingArea.Top + (workingArea.Height - Me.Height) \ 2
    End Sub

    Private Sub Timer17_Tick(sender As Object, e As EventArgs) Handles Timer17.Tick
        Dim primaryScreen As Rectangle = Screen.AllScreens(0).Bounds
        ' Rectangle.Contains needs the whole form inside. A form that sticks out by even one pixel
        ' is recentred on the first screen's full bounds at its current size.
        If Not primaryScreen.Contains(Me.Bounds) Then
            Me.Location = New Point(
            primaryScreen.Left + (primaryScreen.Width - Me.Width) \ 2,
            primaryScreen.Top + (primaryScreen.Height - Me.Height) \ 2
        )
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (&H2) is a left-button press on the title bar.
        ' Swallowing it stops the user from dragging the form, together with Timer17.
        If m.Msg = &HA1 AndAlso m.WParam.ToInt32() = &H2 Then
            Return
        End If
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Snapshots are refreshed on every tick through ExtraireDataGridView. A list window that is
    ''' not open leaves its field at Nothing, and with several open instances only the first is
    ''' read.
    ''' </summary>
    Private Sub TimerExporter_Tick(sender As Object, e As EventArgs) Handles TimerExporter.Tick
        LastExportedDataGrid1 = ExtraireDataGridView(DataGridView1)
        LastExportedDataGrid2 = ExtraireDataGridView(DataGridView2)
        ' The lists' grids are taken from their open windows, for the getdata keys of Form12/13/14.
        LastExportedDataGridForm12 = Application.OpenForms.OfType(Of Form12)().Select(Function(f) ExtraireDataGridView(f.DataGridView1)).FirstOrDefault()
        LastExportedDataGridForm13 = Application.OpenForms.OfType(Of Form13)().Select(Function(f) ExtraireDataGridView(f.DataGridView1)).FirstOrDefault()
        LastExportedDataGridForm14 = Application.OpenForms.OfType(Of Form14)().Select(Function(f) ExtraireDataGridView(f.DataGridView1)).FirstOrDefault()
    End Sub

    Private Sub TabPage19_Click(sender As Object, e As EventArgs) Handles TabPage19.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
