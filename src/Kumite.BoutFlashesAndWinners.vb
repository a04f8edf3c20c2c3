' Runs the kumite control panel's score buttons, blink timers and red-winner screens, and copies
' each change to the open secondary forms. A score button moves a per-technique counter label by
' one and the side's total by 3, 2 or 1. It then recomputes the signed gap in Label42 and the
' absolute gap in Label43, calls CheckForDiff and pushes the new total to every Form2 in
' form2Instances. Tick handlers flip shared flash-state flags so a main label and its Form2 copies
' blink together. The red-winner button opens or closes Form3 windows on secondary screens,
' records the bout once, resyncs names and images across Form2, Form3 and Form4, and broadcasts
' the result to clients.
Imports System.Net.Sockets
Imports ClosedXML.Excel
Imports System.Media
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json

Partial Public Class Kumite
    Inherits Form

    ''' <summary>
    ''' Each tick flips flashState2, so the blue total alternates between light gray and blue here
    ''' and between a very dark blue and blue on each Form2, giving one full blink every two ticks.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        ' Alterner l'état de flash
        flashState2 = Not flashState2

        ' Définir la couleur de PointageBleu
        PointageBleu.ForeColor = If(flashState2, Color.FromArgb(224, 224, 224), Color.Blue)

        ' Parcourir toutes les instances de Form2 ouvertes
        For Each frm In form2Instances
            ' Disposed entries of form2Instances are skipped, so only live screens are recolored.
            If Not frm.IsDisposed Then
                ' Mettre à jour PointageBleu dans chaque instance
                frm.PointageBleu.ForeColor = If(flashState2, Color.FromArgb(0, 0, 30), Color.Blue)
            End If
        Next
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick


    End Sub

    ''' <summary>
    ''' Red counterpart of Timer5_Tick, driven by its own flag flashState3, with a very dark red as
    ''' the off colour on each Form2.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        ' Alterner l'état de flash
        flashState3 = Not flashState3

        ' Définir la couleur de PointageRouge
        PointageRouge.ForeColor = If(flashState3, Color.FromArgb(224, 224, 224), Color.Red)

        ' Parcourir toutes les instances de Form2 ouvertes
        For Each frm In form2Instances
            If Not frm.IsDisposed Then
                ' Mettre à jour PointageRouge dans chaque instance
                frm.PointageRouge.ForeColor = If(flashState3, Color.FromArgb(60, 0, 0), Color.Red)
            End If
        Next
    End Sub
    ''' <summary>
    ''' One-shot step: it shows the red total, starts the red blink through Timer7 only when
    ''' isLoading is False, then disables itself so each enabling gives a single tick.
    ''' </summary>
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        PointageRouge.Visible = True
        If isLoading = False Then
            Timer7.Enabled = True
        End If

        Timer8.Enabled = False
    End Sub
    Private Sub Button15_Click_1(sender As Object, e As EventArgs)
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs)
        CheckBox10.Checked = False
        CheckBox9.Checked = False
        CheckBox8.Checked = False
        CheckBox7.Checked = False
        CheckBox6.Checked = False
    End Sub
    Private Sub Button37_Click(sender As Object, e As EventArgs)
        MessageBox.Show("Works!")
    End Sub
    Private Sub Timerflash_Tick(sender As Object, e As EventArgs) Handles Timerflash.Tick
        Flash()
    End Sub
    Private Sub Button36_Click(sender As Object, e As EventArgs)
        StopClockBlink()
    End Sub
    Private Sub Button37_Click_1(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Whatever isLoading holds, Timer9 ends the tick disabled, so each enabling produces one tick;
    ''' the end sound plays only when isLoading is False.
    ''' </summary>
    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick
        If isLoading = False Then
            Timer9.Enabled = True
        End If
        If isLoading = False Then
            EndSoundPlayer.Play()
        End If
        Timer9.Enabled = False

        If isLoading = False Then
            Timer9.Enabled = True
        End If
        If isLoading = False Then
            EndSoundPlayer.Play()
        End If
        Timer9.Enabled = False
    End Sub
    Private Sub Label8_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button121_Click(sender As Object, e As EventArgs) Handles Button121.Click
        ' Fait clignoter le temps sur les écrans kata.
        For Each frm10 As Form10 In Kata1Forms
            frm10.StartFlashing()
        Next
    End Sub

    Private Sub Button122_Click(sender As Object, e As EventArgs) Handles Button122.Click
        ' Arrête le clignotement et réaffiche le temps.
        For Each frm10 As Form10 In Kata1Forms
            ' Stopping TimerFlash10 halts the blink that StartFlashing began, and
            ' UpdateLabel22visible receives the button's Enabled state to bring the time back.
            frm10.TimerFlash10.Stop()
            frm10.UpdateLabel22visible(Button122.Enabled)
        Next
    End Sub

    Private Sub Button125_Click(sender As Object, e As EventArgs) Handles Button125.Click
        ' Commande à distance "click_button125" : ouvre ou ferme les écrans du minuteur.
        ButtonOpenForm8_Click_1(sender, e)
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' The button text is the only state kept here. For example, text "Afficher pointage" gives
        ' afficher True, so the text becomes "Enlever pointage", the colour gray, and every kata
        ' screen shows its score.
        Dim afficher As Boolean = (Button2.Text = "Afficher pointage")
        Button2.Text = If(afficher, "Enlever pointage", "Afficher pointage")
        Button2.BackColor = If(afficher, Color.Gray, Color.Green)
        For Each frm10 As Form10 In Kata1Forms
            ' Each Form10 is shown or hidden first, then MiseAJourCouleur refreshes its colours
            ' for the new state.
            If afficher Then frm10.Pointagevisible(Button2.Enabled) Else frm10.Pointageinvisible(Button2.Enabled)
            frm10.MiseAJourCouleur()
        Next
        ' The result is computed once, after every kata screen has been updated.
        CalculerResultat()
    End Sub
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
    End Sub
    Private Sub NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown2.ValueChanged
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs)
        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If PointageRouge.Text <= 0 Then
            PointageRouge.Text = 0
        Else

        End If

        ' The counter acts as a guard: three points come off only when Label13 shows at least one
        ' scored three-pointer, so with Label13 at 0 the total is left unchanged.
        If Label13.Text = 0 Then
            Label13.Text = 0
        Else
            Label13.Text = Val(Label13.Text) - 1
            PointageRouge.Text = Val(PointageRouge.Text) - 3
        End If


        ' Label43 holds the size of the lead whichever side has it; with red 4 and blue 9, Label42
        ' is -5, the Else branch runs and Label43 becomes 5.
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
    End Sub
    Private Sub Button36_Click_1(sender As Object, e As EventArgs)
        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If PointageRouge.Text <= 0 Then
            PointageRouge.Text = 0
        Else

        End If
        If Label17.Text = 0 Then
            Label17.Text = 0
        Else
            Label17.Text = Val(Label17.Text) - 1
            PointageRouge.Text = Val(PointageRouge.Text) - 1
        End If
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
    End Sub
    ''' <summary>
    ''' Unlike the red removals, the blue total gets no reset-to-zero step before points are taken
    ''' off.
    ''' </summary>
    Private Sub Button39_Click(sender As Object, e As EventArgs)

        If Label22.Text = 0 Then
            Label22.Text = 0
        Else
            Label22.Text = Val(Label22.Text) - 1
            PointageBleu.Text = Val(PointageBleu.Text) - 3
        End If
        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
    End Sub
    Private Sub Button38_Click(sender As Object, e As EventArgs)
        If Label20.Text = 0 Then
            Label20.Text = 0
        Else
            Label20.Text = Val(Label20.Text) - 1
            PointageBleu.Text = Val(PointageBleu.Text) - 2
        End If

        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
    End Sub
    Private Sub Button37_Click_2(sender As Object, e As EventArgs)
        If Label18.Text = 0 Then
            Label18.Text = 0
        Else
            Label18.Text = Val(Label18.Text) - 1
            PointageBleu.Text = Val(PointageBleu.Text) - 1
        End If

        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
    End Sub
    Private Sub Button22_Click_1(sender As Object, e As EventArgs) Handles Button22.Click
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        If dialog.ShowDialog() = DialogResult.OK Then
            ' RemplacerImage runs only when a file was chosen with OK.
            RemplacerImage(PictureBox1, Image.FromFile(dialog.FileName))
        End If
        ' The syncs run even after Cancel, so the current PictureBox1 image is simply sent again
        ' to every Form2 and Form3.
        SyncImageToForm2()
        SyncImageToForm3()
    End Sub

    Sub SyncImageToForm2()
        ' Every Form2 receives the same PictureBox1.Image through SetImage.
        For Each frm As Form2 In form2Instances
            frm.SetImage(PictureBox1.Image)
        Next
    End Sub
    Sub SyncImageToForm3()
        For Each frm As Form3 In GagnantRougeForms
            frm.Set3Image(PictureBox1.Image)
        Next
    End Sub
    ''' <summary>
    ''' Adds one three-point score for red. For example, Label13 "1", red "4", blue "6" becomes
    ''' Label13 2 and red 7, so Label42 is 1 and Label43 is 1.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        Label13.Text = Val(Label13.Text) + 1
        PointageRouge.Text = Val(PointageRouge.Text) + 3

        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
        ' Only the red total is pushed to the Form2 screens; blue is left unchanged there.
        For Each frm As Form2 In form2Instances
            frm.UpdateLabel3(PointageRouge.Text)
        Next
    End Sub

    ''' <summary>
    ''' Acts as a toggle: when red-winner windows are open it closes them, otherwise it opens them.
    ''' Either way it then refreshes the winner screens and broadcasts the red name and team.
    ''' </summary>
    Private Sub BoutonGagnantRouge_Click(sender As Object, e As EventArgs) Handles BoutonGagnantRouge.Click

        ' Label180 takes the red name on every click, whether the windows open or close.
        Label180.Text = NomRouge.Text

        ' ✅ Si des formulaires sont déjà ouverts, les fermer d'abord
        If GagnantRougeForms.Count > 0 Then
            For Each f As Form3 In GagnantRougeForms
                f.Close()
            Next
            ' Emptying the list makes the next click take the opening branch.
            GagnantRougeForms.Clear()
        Else

            ' ✅ Sinon, les ouvrir
            Dim screens = Screen.AllScreens.Where(Function(s) Not s.Primary).ToList()


            ' With no secondary screen the handler leaves here, before any label refresh, image
            ' sync or broadcast.
            If screens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                Exit Sub
            End If

            ' At most three windows open, one per non-primary screen. With two secondary screens,
            ' Math.Min(2, 1) is 1, so i runs 0 to 1.
            For i As Integer = 0 To Math.Min(2, screens.Count - 1)
                Dim f As New Form3
                ' Manual start position makes WinForms honour Location, so the window is then
                ' maximized on the screen whose bounds it starts in.
                f.StartPosition = FormStartPosition.Manual
                f.Location = screens(i).Bounds.Location
                f.WindowState = FormWindowState.Maximized
                f.TopMost = True
                f.Show()
                f.BringToFront()


                ' The bout is recorded once, with the first window, however many screens open.
                If i = 0 Then AjouterLigneKumite(Label29.Text, NomRouge.Text, Label13.Text, Label15.Text, Label17.Text, PointageRouge.Text, If(CheckBox11.Checked, "Oui", "Non"), Label200.Text, TextBox4.Text, Label22.Text, Label20.Text, Label18.Text, PointageBleu.Text, If(CheckBox12.Checked, "Oui", "Non"), Label201.Text, TextBox22.Text)
                GagnantRougeForms.Add(f)
            Next
        End If

        ' After the closing branch GagnantRougeForms is empty, so only the Form4 loops below have
        ' anything to update.
        For Each bleuForm As Form4 In GagnantBleuForms
            bleuForm.UpdateLabel4(NomRouge.Text)
        Next
        For Each bleuForm As Form4 In GagnantBleuForms
            bleuForm.UpdateLabel2(EquipeRouge.Text)
        Next
        For Each rougeForm As Form3 In GagnantRougeForms
            rougeForm.UpdateLabel4(NomRouge.Text)
        Next
        For Each rougeForm As Form3 In GagnantRougeForms
            rougeForm.UpdateLabel2(EquipeRouge.Text)
        Next
        ' Pictures on Form4, Form3 and Form2 are blanked first, then the four sync calls refill
        ' the winner screens.
        For Each bleuForm As Form4 In GagnantBleuForms
            bleuForm.PictureBox1.Image = Nothing
        Next
        For Each rougeForm As Form3 In GagnantRougeForms
            rougeForm.PictureBox1.Image = Nothing
        Next
        For Each x As Form2 In form2Instances
            x.PictureBox1.Image = Nothing
        Next
        SyncImageToForm3()
        Sync1ImageToForm3()
        SyncImageToForm4()
        Sync1ImageToForm4()
        ' The message is pipe-delimited: a fixed tag, then the red name, then the red team. It is
        ' sent both when the windows open and when they close.
        EnvoyerMessageAClients("GAGNANT_ROUGE|" & NomRouge.Text & "|" & EquipeRouge.Text)
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        ' The relative path is resolved against the process's current directory, not the
        ' executable's folder.
        MediaPlayer.Open("REP\beep2.wav")
        If isLoading = False Then
            EndSoundPlayer.Play()
        End If
    End Sub
    ''' <summary>
    ''' Adds one two-point score for red. For example, Label15 "0" and red "3" become 1 and 5.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        Label15.Text = Val(Label15.Text) + 1
        PointageRouge.Text = Val(PointageRouge.Text) + 2

        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
        ' TextBox8 and TextBox9 are filled before the Form2 update and emptied right after it, so
        ' both boxes are empty once the handler returns.
        TextBox8.Text = "Waza-ari 2"
        TextBox9.Text = Label27.Text
        For Each mes As Form2 In form2Instances
            mes.UpdateLabel3(PointageRouge.Text)
        Next
        TextBox8.Text = ""
        TextBox9.Text = ""
    End Sub
    Private Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        Label17.Text = Val(Label17.Text) + 1
        PointageRouge.Text = Val(PointageRouge.Text) + 1
        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
        ' Same short-lived use of TextBox8 and TextBox9 as in Button6_Click_1, here for the
        ' one-point score.
        TextBox8.Text = "Yuko 1"
        TextBox9.Text = Label27.Text
        For Each mes As Form2 In form2Instances
            mes.UpdateLabel3(PointageRouge.Text)
        Next
        TextBox8.Text = ""
        TextBox9.Text = ""
    End Sub
    ''' <summary>
    ''' Removes one red three-point score. For example, Label13 "2" and red "7" become 1 and 4. Each
    ''' Form2 then gets the new total, followed by Updatepointagerouge with this button's Enabled
    ''' state.
    ''' </summary>
    Private Sub Button15_Click_2(sender As Object, e As EventArgs) Handles Button15.Click

        ' A total at or below zero is rewritten as 0 before any removal is tried.
        If PointageRouge.Text <= 0 Then
            PointageRouge.Text = 0
        Else

        End If

        If Label13.Text = 0 Then
            Label13.Text = 0
        Else
            Label13.Text = Val(Label13.Text) - 1
            PointageRouge.Text = Val(PointageRouge.Text) - 3
        End If


        ' The gap is taken after the removal, so Label43 stays positive when red falls behind.
        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If

        CheckForDiff()
        For Each f2 As Form2 In form2Instances
            f2.UpdateLabel3(PointageRouge.Text)
        Next
        For Each f2 As Form2 In form2Instances
            f2.Updatepointagerouge(Button15.Enabled)
        Next
    End Sub
    ''' <summary>
    ''' Two-point version of the red removal, guarded by Label15, so points come off only when a
    ''' two-point score was counted.
    ''' </summary>
    Private Sub Button30_Click_2(sender As Object, e As EventArgs) Handles Button30.Click

        If PointageRouge.Text <= 0 Then
            PointageRouge.Text = 0
        Else

        End If

        If Label15.Text = 0 Then
            Label15.Text = 0
        Else
            Label15.Text = Val(Label15.Text) - 1
            PointageRouge.Text = Val(PointageRouge.Text) - 2
        End If

        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If

        CheckForDiff()
        For Each f2 As Form2 In form2Instances
            f2.UpdateLabel3(PointageRouge.Text)
        Next
        For Each f2 As Form2 In form2Instances
            f2.Updatepointagerouge(Button30.Enabled)
        Next
    End Sub
    ''' <summary>
    ''' One-point version of the red removal, guarded by Label17; with Label17 at 0, neither the
    ''' counter nor the total changes.
    ''' </summary>
    Private Sub Button36_Click_2(sender As Object, e As EventArgs) Handles Button36.Click
        If PointageRouge.Text <= 0 Then
            PointageRouge.Text = 0
        Else

        End If
        If Label17.Text = 0 Then
            Label17.Text = 0
        Else
            Label17.Text = Val(Label17.Text) - 1
            PointageRouge.Text = Val(PointageRouge.Text) - 1
        End If
        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
        For Each f2 As Form2 In form2Instances
            f2.UpdateLabel3(PointageRouge.Text)
        Next
        For Each f2 As Form2 In form2Instances
            f2.Updatepointagerouge(Button36.Enabled)
        Next
    End Sub

    ''' <summary>
    ''' Removes one blue three-point score when Label22 is non-zero. For example, Label22 "1" and
    ''' blue "3" become 0 and 0. The blue total goes to each Form2 through UpdateLabel4 and
    ''' Updatepointagebleu.
    ''' </summary>
    Private Sub Button39_Click_1(sender As Object, e As EventArgs) Handles Button39.Click
        If Label22.Text = 0 Then
            Label22.Text = 0
        Else
            Label22.Text = Val(Label22.Text) - 1
            ' This blue removal has no reset-to-zero step before the subtraction, unlike the red
            ' handlers above.
            PointageBleu.Text = Val(PointageBleu.Text) - 3
        End If
        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)
        End If
        CheckForDiff()
        For Each f2 As Form2 In form2Instances
            f2.UpdateLabel4(PointageBleu.Text)
        Next
        For Each f2 As Form2 In form2Instances
            f2.Updatepointagebleu(Button39.Enabled)
        Next
    End Sub
End Class
