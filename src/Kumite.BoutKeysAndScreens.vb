' Connects the operator's Kumite form to the display windows it opens on secondary screens: Form2
' windows kept in form2Instances, Form4 in GagnantBleuForms and Form8 in form8List, with the Form3
' and Form10 lists also receiving updates. Toggle buttons either open those windows, up to three
' and never on the primary screen, or close them and empty their list, and then copy names,
' scores, flags and pictures across. Two countdowns subtract real elapsed time, read from a
' stopwatch, on each tick: timerMain with horlogeMain for the main clock, and Timer10 with
' horloge10 for the Form8 clock. When the main clock reaches zero, the scores and the two
' tie-break checkboxes choose gagnante and start Timer11.
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Imports test.Kumite
Imports System.Data.SqlClient
Imports System.Media
Imports System.Threading

Partial Public Class Kumite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the Form4 windows: a click with windows open closes them and empties
    ''' GagnantBleuForms, otherwise it opens them on secondary screens. Either way the refresh loops
    ''' at the end run over whatever the list then holds, so after a closing click they do nothing.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click

        Label180.Text = TextBox4.Text

        ' The list's count is the open/closed state: non-empty means windows are showing.
        If GagnantBleuForms.Count > 0 Then
            ' Il y a des fenêtres ouvertes → on les ferme
            For Each frm In GagnantBleuForms
                frm.Close()
            Next
            GagnantBleuForms.Clear()
        Else
            ' Sinon → ouvrir les fenêtres sur les écrans secondaires
            Dim screens = System.Windows.Forms.Screen.AllScreens _
                      .Where(Function(s) Not s.Primary).ToList()

            ' Leaving here skips the refresh below, though Label180 has already been updated.
            If screens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                Exit Sub
            End If

            ' On prend au maximum 3 écrans secondaires
            For i As Integer = 0 To Math.Min(2, screens.Count - 1)
                ' i runs from 0 to Math.Min(2, screens.Count - 1): one secondary screen gives only
                ' i = 0, four screens give 0, 1 and 2, so at most three windows open.
                Dim frm As New Form4()
                ' Manual start position makes Show honour Location, and setting Location before
                ' Maximized makes the window maximize on that screen rather than the primary one.
                frm.StartPosition = FormStartPosition.Manual
                frm.Location = screens(i).Bounds.Location
                frm.WindowState = FormWindowState.Maximized
                frm.TopMost = True
                frm.Show()
                frm.BringToFront()
                ' The bout is recorded once, with the first window, however many screens open.
                ' The tie-break flags are logged as "Oui"/"Non", blue (CheckBox12) then red
                ' (CheckBox11).
                If i = 0 Then AjouterLigneKumite(
                    Label29.Text,
                    TextBox4.Text,
                    Label22.Text,
                    Label20.Text,
                    Label18.Text,
                    PointageBleu.Text,
                    If(CheckBox12.Checked, "Oui", "Non"),
                    Label201.Text,
                    NomRouge.Text,
                    Label13.Text,
                    Label15.Text,
                    Label17.Text,
                    PointageRouge.Text,
                    If(CheckBox11.Checked, "Oui", "Non"),
                    Label200.Text,
                    TextBox22.Text)

                ' Adding to the list is what lets the next click close this window and lets the
                ' loops below reach it.
                GagnantBleuForms.Add(frm)
            Next
        End If

        ' Each Form4's PictureBox1 is cleared before the sync calls push the current pictures.
        For Each frm As Form4 In GagnantBleuForms
            frm.PictureBox1.Image = Nothing
        Next
        SyncImageToForm4()
        Sync1ImageToForm4()

        For Each frm As Form4 In GagnantBleuForms
            frm.UpdateLabel4(TextBox4.Text)
        Next
        For Each frm As Form4 In GagnantBleuForms
            frm.UpdateLabel2(TextBox3.Text)
        Next
        Label180.Text = TextBox4.Text
    End Sub

    ''' <summary>
    ''' The two branches call different Form2 methods for checked and unchecked, and each receives
    ''' the current state. CheckBox14 below follows the same pattern with the Label27 methods.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            For Each frm As Form2 In form2Instances
                frm.UpdateLabel24(CheckBox12.Checked)
            Next
        Else
            For Each frm In form2Instances
                frm.UpdateLabel24false(CheckBox12.Checked)
            Next
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked Then
            For Each frm As Form2 In form2Instances
                frm.UpdateLabel27(CheckBox14.Checked)
            Next
        Else
            For Each frm In form2Instances
                frm.UpdateLabel27false(CheckBox14.Checked)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Image.FromFile resolves REP/placeholder.png against the process's current directory and
    ''' throws if the file is absent; Button13 and Button75 load it the same way. Form2 windows get
    ''' PictureBox2 blanked rather than given the placeholder.
    ''' </summary>
    Private Sub Button12_Click_1(sender As Object, e As EventArgs) Handles Button12.Click
        RemplacerImage(PictureBox1, Image.FromFile("REP/placeholder.png"))
        For Each frm In form2Instances
            frm.PictureBox2.Image = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Nothing is written if the dialog is cancelled; no filter is set, so the path is used as
    ''' typed.
    ''' </summary>
    Private Sub Button23_Click_1(sender As Object, e As EventArgs) Handles Button23.Click
        Dim saveFile As New SaveFileDialog
        If saveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox1.Image.Save(saveFile.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The two sync calls run even when the dialog is cancelled, re-sending PictureBox3's current
    ''' image to open Form2 and Form4 windows.
    ''' </summary>
    Private Sub Button25_Click_1(sender As Object, e As EventArgs) Handles Button25.Click
        Dim OpenFile As New OpenFileDialog
        OpenFile.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        If OpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            RemplacerImage(PictureBox3, Image.FromFile(OpenFile.FileName))
        End If
        SyncImage1ToForm2()
        SyncImageToForm4()
    End Sub
    ''' <summary>
    ''' Hands PictureBox3's image to every open Form2 through SetImage1; with no windows open it
    ''' does nothing.
    ''' </summary>
    Public Sub SyncImage1ToForm2()
        For Each frm In form2Instances
            frm.SetImage1(PictureBox3.Image)
        Next
    End Sub
    ''' <summary>
    ''' Same for Form4 windows through Set3Image. Button3 calls it after blanking each window's
    ''' PictureBox1.
    ''' </summary>
    Public Sub SyncImageToForm4()
        For Each frm As Form4 In GagnantBleuForms
            frm.Set3Image(PictureBox3.Image)
        Next
    End Sub

    Private Sub Button24_Click_1(sender As Object, e As EventArgs) Handles Button24.Click
        Dim saveFile As New SaveFileDialog
        If saveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox3.Image.Save(saveFile.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Locally PictureBox3 shows the placeholder, while the Form2 and Form4 windows have their
    ''' PictureBox3 cleared to empty instead.
    ''' </summary>
    Private Sub Button13_Click_1(sender As Object, e As EventArgs) Handles Button13.Click
        RemplacerImage(PictureBox3, Image.FromFile("REP/placeholder.png"))
        For Each frm In form2Instances
            frm.PictureBox3.Image = Nothing
        Next
        For Each frm As Form4 In GagnantBleuForms
            frm.PictureBox3.Image = Nothing
        Next
    End Sub

    Private Sub Label46_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button40_KeyDown(sender As Object, e As KeyEventArgs)


    End Sub

    Private Sub Label52_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)

    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Button18, Button35, Button19, Button33 and the two NumericUpDown controls send every key
    ''' press to KeyBoardCodes, so the shortcuts work whichever of them has focus.
    ''' </summary>
    Private Sub Button18_KeyDown(sender As Object, e As KeyEventArgs) Handles Button18.KeyDown
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub Button35_KeyDown(sender As Object, e As KeyEventArgs) Handles Button35.KeyDown
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub Button19_KeyDown(sender As Object, e As KeyEventArgs) Handles Button19.KeyDown
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub Button33_KeyDown(sender As Object, e As KeyEventArgs) Handles Button33.KeyDown
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs)
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub Button2_KeyDown(sender As Object, e As KeyEventArgs)
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub Button17_KeyDown(sender As Object, e As KeyEventArgs)
        KeyBoardCodes(e.KeyCode)
    End Sub

    ''' <summary>
    ''' e.Handled is not set, so the NumericUpDown still receives the key as well as KeyBoardCodes.
    ''' </summary>
    Private Sub NumericUpDown5_KeyDown(sender As Object, e As KeyEventArgs) Handles NumericUpDown5.KeyDown
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub NumericUpDown6_KeyDown(sender As Object, e As KeyEventArgs) Handles NumericUpDown6.KeyDown
        KeyBoardCodes(e.KeyCode)
    End Sub

    Private Sub Label40_Click(sender As Object, e As EventArgs) Handles Label40.Click

    End Sub

    ''' <summary>
    ''' Each of these seven handlers copies its value to one label on every Form10 in Kata1Forms,
    ''' then calls MiseAJourCouleurEtCalcul. The pairs are NumericUpDown20 to UpdateLabel18, 18 to
    ''' 19, 16 to 21, 7 to 24, 9 to 25, 11 to 26 and 13 to 27.
    ''' </summary>
    Private Sub NumericUpDown20_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown20.ValueChanged
        For Each frm In Kata1Forms
            frm.UpdateLabel18(NumericUpDown20.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown18_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown18.ValueChanged
        For Each frm In Kata1Forms
            frm.UpdateLabel19(NumericUpDown18.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown16_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown16.ValueChanged
        For Each frm In Kata1Forms
            frm.UpdateLabel21(NumericUpDown16.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown7_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown7.ValueChanged
        For Each frm In Kata1Forms
            frm.UpdateLabel24(NumericUpDown7.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown9_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown9.ValueChanged
        For Each frm In Kata1Forms
            frm.UpdateLabel25(NumericUpDown9.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown11_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown11.ValueChanged
        For Each frm In Kata1Forms
            frm.UpdateLabel26(NumericUpDown11.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown13_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown13.ValueChanged
        For Each frm In Kata1Forms
            frm.UpdateLabel27(NumericUpDown13.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    ''' <summary>
    ''' Sorts the five NumericUpDown values from highest to lowest and writes the top two to high3
    ''' and high4. Equal values are kept, so 7, 9, 8, 9, 6 become 9, 9, 8, 7, 6 and both labels show
    ''' 9. Five entries always exist, so indices 0 and 1 are in range.
    ''' </summary>
    Sub Tmaximum1Rouge5()
        Dim listeNumeric As New List(Of Decimal) From {
            NumericUpDown19.Value,
            NumericUpDown17.Value,
            NumericUpDown15.Value,
            NumericUpDown8.Value,
            NumericUpDown10.Value
        }

        Dim triées = listeNumeric.OrderByDescending(Function(n) n).ToList()

        high3.Text = triées(0)
        high4.Text = triées(1)
    End Sub

    Private Sub Button72_Click(sender As Object, e As EventArgs)
        Form8.Close()
    End Sub

    Private Sub Button73_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button74_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' PictureBox2 gets the placeholder before the two sync helpers run, so they see the new image.
    ''' </summary>
    Private Sub Button75_Click(sender As Object, e As EventArgs) Handles Button75.Click
        RemplacerImage(PictureBox2, Image.FromFile("REP/placeholder.png"))
        Sync2ImageToForm10r()
        SyncImageToForm3r()
    End Sub

    ''' <summary>
    ''' Each tick takes off the time really passed since the last tick (or Button76's start),
    ''' measured by horloge10.
    ''' </summary>
    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick
        ' On enlève le temps écoulé depuis le tick précédent
        timeRemaining = timeRemaining.Subtract(horloge10.Elapsed)
        ' Restarting right after reading Elapsed makes the next tick measure only the interval
        ' since this one; without it each tick would subtract the whole time since the start
        ' again.
        horloge10.Restart()

        ' Vérifie si le temps est écoulé
        If timeRemaining.TotalMilliseconds <= 0 Then
            ' Clamping to zero keeps the display from going negative on the tick that overshoots.
            timeRemaining = TimeSpan.Zero

            ' Arrêter le chrono
            If Not finTraitee Then
                ' finTraitee makes the stop and the triple beep happen once. The rest of this tick
                ' still runs, so Form8 windows receive the final "00:00:0".
                Timer10.Stop()
                running = False
                JouerSon(3)
                finTraitee = True
            End If
        End If


        ' Formattage du temps restant
        Dim formatted As String = String.Format("{0}:{1}:{2}",
        timeRemaining.Minutes.ToString("00"),
        timeRemaining.Seconds.ToString("00"),
        (timeRemaining.Milliseconds \ 100).ToString())

        ' A countdown started at 15 s or less beeps here on its first tick. alarme15sJouee is
        ' reset only by Button76.
        If timeRemaining.TotalSeconds <= 15 AndAlso Not alarme15sJouee Then
            JouerSon(1)
            alarme15sJouee = True
        End If

        ' mon form 8
        For Each frm In form8List
            ' Each Form8 gets the text built above: 65.37 s left gives "01:05:3", the last part
            ' being tenths from Milliseconds \ 100. Minutes ignores whole hours.
            frm.MettreAJourChrono(formatted)
        Next
    End Sub
    ''' <summary>
    ''' Beeps n times on the calling thread, with Thread.Sleep(300) after each beep including the
    ''' last, so JouerSon(3) holds the UI for about 0.9 s. While isLoading is set the beep is
    ''' skipped, but the pause still happens.
    ''' </summary>
    Private Sub JouerSon(n As Integer)
        For i As Integer = 1 To n
            If Not isLoading Then
                System.Media.SystemSounds.Beep.Play()
            End If
            Thread.Sleep(300) ' Pause de 300ms entre les bips
        Next
    End Sub
    ''' <summary>
    ''' Toggles the Form8 windows: if any are open it stops Timer10, closes them and empties
    ''' form8List; otherwise it opens up to three and starts a new countdown.
    ''' </summary>
    Private Sub Button76_Click(sender As Object, e As EventArgs) Handles Button76.Click
        If form8List.Count > 0 Then
            ' Le form2 est déjà ouvert ? Fermer toutes les fenêtres
            Timer10.Stop()
            For Each frm In form8List
                frm.Close()
            Next
            form8List.Clear()
            Button76.Text = "Afficher"
            Return
        End If
        Dim screens = System.Windows.Forms.Screen.AllScreens
        ' Combien d'écrans secondaires peuvent être utilisés ?
        Dim availableScreens As Integer = Math.Min(screens.Length - 1, 3)
        ' screens.Length - 1 counts the non-primary screens: one monitor gives 0 and shows the
        ' message, five give Math.Min(4, 3) = 3.
        If availableScreens <= 0 Then
            MessageBox.Show("Aucun écran secondaire détecté.")
            Return
        End If
        Dim count As Integer = 0
        For i As Integer = 0 To screens.Length - 1
            ' The primary screen is skipped, and count ends the loop after three windows.
            If screens(i).Primary Then Continue For
            ' Sauter l'écran principal

            If count >= 3 Then Exit For
            ' On a déjà affiché sur 3 écrans secondaires

            '*Crée une nouvelle instance de form2 à chaque itération*
            Dim newForm As New Form8()
            ' Manual position, the screen's bounds and no border are all set before Maximized and
            ' Show, so each window covers its own screen.
            newForm.StartPosition = FormStartPosition.Manual
            newForm.Location = screens(i).Bounds.Location
            newForm.Size = screens(i).Bounds.Size
            newForm.FormBorderStyle = FormBorderStyle.None
            newForm.WindowState = FormWindowState.Maximized
            newForm.Show()
            '*Ajoute le formulaire à la liste form8List*
            form8List.Add(newForm)

            count += 1
        Next
        ' Le chrono part du temps saisi (minutes : secondes).
        timeRemaining = New TimeSpan(0, Val(TextBoxMinute.Text), Val(TextBoxSeconde.Text))
        ' Both once-only flags are reset so the end beeps and the 15-second beep fire again. The
        ' start time above comes from the text boxes, and the TimeSpan constructor carries excess
        ' seconds: minutes 2 and seconds 90 give 3:30.
        finTraitee = False
        alarme15sJouee = False
        ' Restarting the stopwatch just before the timer starts makes the first tick subtract only
        ' the time since this click.
        horloge10.Restart()
        Timer10.Start()
    End Sub

    ''' <summary>
    ''' Toggles the Form2 windows, opening them through ShowForm2OnSecondaryScreens or closing them
    ''' and emptying form2Instances, then refreshes every window list. After a closing click the
    ''' Form2 loops do nothing, but the clock labels still turn white and the Form3 and Form4
    ''' windows still refresh.
    ''' </summary>
    Private Sub Button72_Click_1(sender As Object, e As EventArgs) Handles Button72.Click
        If form2Instances.Count = 0 Then
            ShowForm2OnSecondaryScreens()
            ' Fonction qui ouvre un formulaire Form2 par écran
        Else
            ' Ferme toutes les fenêtres ouvertes
            For Each frm In form2Instances
                frm.Close()
            Next
            form2Instances.Clear()
        End If

        For Each frm In form2Instances
            frm.Updatetime(Label27.Text, Label28.Text)
            frm.UpdateLabel3(PointageRouge.Text)
            frm.UpdateLabel21(TextBox3.Text)
            frm.UpdateLabel2(TextBox4.Text)
            frm.UpdateLabel4(PointageBleu.Text)
            frm.UpdateLabel1(NomRouge.Text)
            frm.UpdateLabel20(EquipeRouge.Text)
        Next

        ' White replaces any red or yellow left by timerMain_Tick, both on the local clock and,
        ' through SetColor, on the Form2 windows.
        Label27.ForeColor = Color.White
        Label28.ForeColor = Color.White
        UpdateAllForm2Colors(Color.White)

        For Each frm In form2Instances
            frm.UpdateLabel22Blanc(Button32.Enabled)
        Next

        For Each frm In form2Instances
            frm.UpdateLabel23Blanc(Button32.Enabled)
        Next

        For Each frm As Form3 In GagnantRougeForms
            frm.UpdateLabel4(NomRouge.Text)
        Next
        For Each frm As Form3 In GagnantRougeForms
            frm.UpdateLabel2(EquipeRouge.Text)
        Next
        For Each frm As Form4 In GagnantBleuForms
            frm.UpdateLabel4(TextBox4.Text)
        Next
        For Each frm As Form4 In GagnantBleuForms
            frm.UpdateLabel2(TextBox3.Text)
        Next
        ' PictureBox1 is cleared on every Form4, Form3 and Form2 before the sync calls below push
        ' the current pictures.
        For Each frm As Form4 In GagnantBleuForms
            frm.PictureBox1.Image = Nothing
        Next
        For Each frm As Form3 In GagnantRougeForms
            frm.PictureBox1.Image = Nothing
        Next
        For Each frm In form2Instances
            frm.PictureBox1.Image = Nothing
        Next

        SyncImage1ToForm2()
        SyncImageToForm2()
        SyncImageToForm3()
        SyncImage2ToForm2()
        Sync1ImageToForm3()
        SyncImageToForm4()
        Sync1ImageToForm4()
        SyncImage2ToForm8()
        For Each frm In form2Instances
            frm.UpdateLabel28(TextBox6.Text)
        Next
    End Sub


    ''' <summary>
    ''' UpdateAllForm2Colors and the two helpers below it send one colour to every open Form2,
    ''' through SetColor, SetRedScoreColor or SetBlueScoreColor.
    ''' </summary>
    Private Sub UpdateAllForm2Colors(col As Color)
        For Each frm In form2Instances
            frm.SetColor(col)
        Next
    End Sub

    Private Sub UpdateForm2Red(col As Color)
        For Each frm In form2Instances
            frm.SetRedScoreColor(col)
        Next
    End Sub

    Private Sub UpdateForm2blue(col As Color)
        For Each frm In form2Instances
            frm.SetBlueScoreColor(col)
        Next
    End Sub

    ''' <summary>
    ''' Creates one Form2 per non-primary screen, at most three: the bound Math.Min(3,
    ''' screens.Count) - 1 gives 0 to 1 for two screens and 0 to 2 for five. Each window gets the
    ''' time, scores, names and every checkbox state before Show, so it appears already current.
    ''' </summary>
    Private Sub ShowForm2OnSecondaryScreens()
        Dim screens = System.Windows.Forms.Screen.AllScreens.Where(Function(s) Not s.Primary).ToList()

        If screens.Count = 0 Then
            MessageBox.Show("Aucun écran secondaire détecté.")
            Exit Sub
        End If

        For i As Integer = 0 To Math.Min(3, screens.Count) - 1
            Dim f2 As New Form2()
            ' Placement is left to Form2's SetScreen, unlike Button3 and Button76, which set
            ' Location themselves.
            f2.SetScreen(screens(i))
            f2.Updatetime(Label27.Text, Label28.Text)
            f2.UpdateLabel5(Label29.Text)
            f2.UpdateLabel3(PointageRouge.Text)
            f2.UpdateLabel4(PointageBleu.Text)
            f2.UpdateLabel1(NomRouge.Text)
            f2.UpdateLabel20(EquipeRouge.Text)
            f2.UpdateLabel11(CheckBox1.Checked)
            f2.UpdateLabel12(CheckBox2.Checked)
            f2.UpdateLabel13(CheckBox3.Checked)
            f2.UpdateLabel14(CheckBox4.Checked)
            f2.UpdateLabel15(CheckBox5.Checked)
            f2.UpdateLabel6(CheckBox6.Checked)
            f2.UpdateLabel16(CheckBox7.Checked)
            f2.UpdateLabel17(CheckBox8.Checked)
            f2.UpdateLabel18(CheckBox9.Checked)
            f2.UpdateLabel19(CheckBox10.Checked)
            ' CheckBox12 and CheckBox11 are the blue and red tie-break boxes tested by
            ' VérifierFinTempsEtFlasher1; here they go to labels 24 and 25.
            f2.UpdateLabel24(CheckBox12.Checked)
            f2.UpdateLabel25(CheckBox11.Checked)
            f2.UpdateLabel26(CheckBox13.Checked)
            f2.UpdateLabel27(CheckBox14.Checked)

            f2.Show()
            ' Adding to form2Instances is what lets Button72 close this window and lets every
            ' update loop reach it.
            form2Instances.Add(f2)
        Next
    End Sub

    Private Sub Label33_Click(sender As Object, e As EventArgs) Handles Label33.Click

    End Sub

    ''' <summary>
    ''' Each tick takes off the time really passed since the last tick (or the start), measured by
    ''' horlogeMain: late ticks do not slow the clock.
    ''' </summary>
    Private Sub timerMain_Tick(sender As Object, e As EventArgs) Handles timerMain.Tick
        ' On enlève le temps écoulé depuis le tick précédent pour rester synchro avec l'horloge
        Dim ecoule As TimeSpan = horlogeMain.Elapsed
        horlogeMain.Restart()
        ' correction keeps this tick's length in milliseconds for the alarm test below.
        correction = ecoule.TotalMilliseconds
        tempsRestant = tempsRestant.Subtract(ecoule)

        If tempsRestant.TotalMilliseconds <= 0 Then
            'Quand tempsRestant atteint 0 on arrête le Timer timerMain
            timerMain.Stop()
            ' VérifierFinTempsEtFlasher1 and JouerAlarme3Fois test for these exact strings, so the
            ' labels must be set before those calls run.
            Label27.Text = "00:00"
            Label28.Text = "0"
            VérifierFinTempsEtFlasher1()
            JouerAlarme3Fois()
            If Not isLoading Then
                ' Timer13 starts only when not loading, while Button18 and Button19 are disabled
                ' in either case.
                Timer13.Start()
            End If
            Button19.Enabled = False
            Button18.Enabled = False
            ' Arrêter le chronomètre ou faire une action de fin
        Else
            ' Mise à jour de l’affichage avec correction
            Label27.Text = tempsRestant.ToString("mm\:ss\ ")
            ' Example: 83.45 s left gives Label27 "01:23 " and Label28 "  4", the tenths digit
            ' after two spaces; mm ignores whole hours.
            Label28.Text = tempsRestant.ToString("\ \ f")

            If Button86.Text = "Activé" AndAlso Not alarmeJouee15s Then
                ' The beep fires on the tick that brings the remaining time down to that number of
                ' seconds (16 ms ticks rarely land on it exactly). alarmeJouee15s then blocks repeats.
                If tempsRestant.TotalSeconds <= Val(NumericUpDown1.Text) AndAlso tempsRestant.TotalSeconds + correction / 1000 > Val(NumericUpDown1.Text) Then
                    ' Example with NumericUpDown1 at 15 and 16 ms ticks: at 15.010 s left nothing
                    ' fires, and the next tick at 14.994 s fires because 14.994 + 0.016 > 15. A
                    ' clock started at 10 s with a 20 ms first tick gives 9.98 + 0.02 = 10, which
                    ' stays under 15, so it does not beep.
                    If Not isLoading Then
                        EndSoundPlayer.Play()
                    End If
                    alarmeJouee15s = True  ' un seul déclenchement
                End If
            End If

            ' Quand tempsRestant descend en bas de NumericUpDown2 on met RED:
            ' les diffèrents texs
            If Button85.Text = "Activé" AndAlso tempsRestant.TotalSeconds <= Convert.ToInt32(NumericUpDown2.Value) Then
                ' Convert.ToInt32 rounds NumericUpDown2's value to a whole second, halves to even,
                ' before the comparison. Red is re-sent to the Form2 and Form10 windows on every
                ' tick below the threshold, while the yellow branch changes only the local labels.
                Label27.ForeColor = Color.Red
                Label28.ForeColor = Color.Red
                For Each frm As Form2 In form2Instances
                    frm.UpdateLabel22rouge(Button85.Text = "Activé")
                Next
                For Each frm As Form2 In form2Instances
                    frm.UpdateLabel23rouge(Button85.Text = "Activé")
                Next
                For Each frm As Form10 In Kata1Forms
                    frm.UpdateLabel22rouge(Button85.Text = "Activé")
                Next
                For Each frm As Form10 In Kata1Forms
                    frm.UpdateLabel23rouge(Button85.Text = "Activé")
                Next
            Else
                ' Sinon on met YELLOW:
                ' les diffèrents texs
                Label27.ForeColor = Color.Yellow
                Label28.ForeColor = Color.Yellow
            End If

            'Affichage du temps dans toutes les fenêtres ouvertes Form2/Form10
            For Each frm In form2Instances
                ' Runs on every tick with time left, so the windows follow the local labels within
                ' one tick.
                frm.Updatetime(Label27.Text, Label28.Text)
            Next
            For Each frm As Form10 In Kata1Forms
                frm.Updatetime(Label27.Text, Label28.Text)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Plays player2 once when the labels hold the exact zero strings, and sets alarmeJouee15s so
    ''' the threshold alarm cannot fire after the end.
    ''' </summary>
    Private Sub JouerAlarme3Fois()
        If Label27.Text = "00:00" AndAlso Label28.Text = "0" Then
            If Not isLoading Then
                player2.Play()
            End If
            alarmeJouee15s = True
        End If
    End Sub

    ''' <summary>
    ''' Picks gagnante from the scores once the clock shows zero; Val reads each score's leading
    ''' number and CInt rounds it. A 0-0 score gives no winner even when a tie-break box is ticked.
    ''' On a tie CheckBox11 is tested before CheckBox12, so with both ticked red wins. Timer11 is
    ''' started only when not loading but stopped in either case.
    ''' </summary>
    Private Sub VérifierFinTempsEtFlasher1()
        If Label27.Text = "00:00" AndAlso Label28.Text = "0" Then
            Dim pointageRougeInt As Integer = CInt(Val(PointageRouge.Text))
            Dim pointageBleuInt As Integer = CInt(Val(PointageBleu.Text))

            If pointageRougeInt = 0 AndAlso pointageBleuInt = 0 Then
                ' Aucun point marqué, on n'affiche pas de vainqueur et on arrête le timer11
                Timer11.Stop()
            ElseIf pointageRougeInt > pointageBleuInt Then
                gagnante = "rouge"
                If Not isLoading Then
                    Timer11.Start()
                End If
            ElseIf pointageBleuInt > pointageRougeInt Then
                gagnante = "bleu"
                If Not isLoading Then
                    Timer11.Start()
                End If
            ElseIf pointageRougeInt = pointageBleuInt Then
                ' Égalité, on regarde la case à cocher DirectionRouge (CheckBox11)
                If CheckBox11.Checked Then
                    ' Example: at 3-3 with CheckBox11 ticked the result is "rouge", whatever
                    ' CheckBox12 shows.
                    gagnante = "rouge"
                    If Not isLoading Then
                        Timer11.Start()
                    End If
                ElseIf CheckBox12.Checked Then
                    gagnante = "bleu"
                    If Not isLoading Then
                        Timer11.Start()
                    End If
                Else
                    ' Ni la case DirectionRouge ni DirectionBleu cochée, on n'attribue pas de gagnant et on arrête le timer11
                    Timer11.Stop()
                End If
            End If
        End If
    End Sub


End Class
