' Runs the bout control panel of the Kumite form: score and penalty resets, the counter in
' Label29, logo images, the clock start buttons, the clock blink timers and the secondary tatami
' windows. Many handlers first change a control on this form, then loop over the shared lists of
' open display forms (form2Instances, Kata1Forms, TatamiForms, form8Instances, GagnantRougeForms,
' GagnantBleuForms) to push the same value to each one. Timer3 and Timer4 hand control back and
' forth to blink the clock, so any code that ends the blink must stop both. An image loaded into
' PictureBox4 is sent to the display forms by the SyncImage and Sync1Image methods.
Partial Public Class Kumite
    Inherits System.Windows.Forms.Form

    Private Sub Button9_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)
        ' Copies the red name field NomRouge into Label4 of the gagnantRouge form, so the red
        ' winner screen follows the name as it is typed.
        gagnantRouge.Label4.Text = NomRouge.Text
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs)
        gagnantRouge.Label2.Text = EquipeRouge.Text

    End Sub


    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs)
        ' Blue counterpart: TextBox4 goes to Label4 of gagnantBleu, and TextBox3 below goes to its
        ' Label5.
        gagnantBleu.Label4.Text = TextBox4.Text

    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs)
        gagnantBleu.Label5.Text = TextBox3.Text

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Le pendant bleu de Button40 : seuls les trois noms sont effacés.
        TextBox13.Text = ""
        TextBox12.Text = ""
        TextBox7.Text = ""
    End Sub
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' Lower bound of 1: "3" becomes 2 and "1" stays 1. Val reads text that does not start with
        ' a number as 0, which also fails the test and leaves the label unchanged.
        If Val(Label29.Text) > 1 Then
            Label29.Text = Val(Label29.Text) - 1
        Else
        End If
        ' The value is sent after the clamp even when nothing changed. It goes to the Form2
        ' screens, the Form6 tatami screens, the Form10 screens and then the tatami form.
        For Each frm As Form2 In form2Instances
            frm.UpdateLabel5(Label29.Text)
        Next
        For Each frm As Form6 In TatamiForms
            frm.UpdateLabel2(Label29.Text)
        Next

        For Each frm As Form10 In Kata1Forms
            frm.UpdateLabel8(Label29.Text)
        Next
        tatami.Label2.Text = Val(Label29.Text)

    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' No upper bound here. An empty label reads as 0 through Val, so the first click shows 1.
        ' Unlike Button20, the tatami form is updated before the form lists.
        Label29.Text = Val(Label29.Text) + 1
        tatami.Label2.Text = Val(Label29.Text)

        For Each frm As Form2 In form2Instances
            frm.UpdateLabel5(Label29.Text)
        Next

        For Each frm As Form6 In TatamiForms
            frm.UpdateLabel2(Label29.Text)

        Next


        For Each frm As Form10 In Kata1Forms
            frm.UpdateLabel8(Label29.Text)
        Next
    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox11.Checked = True Then


        Else


        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs)
        Dim openDialog As New OpenFileDialog()
        ' Only jpg, png, gif and jpeg files are offered. Cancelling the dialog leaves PictureBox1
        ' as it was.
        openDialog.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        If openDialog.ShowDialog() = DialogResult.OK Then
            ' Charger l'image dans la PictureBox

            RemplacerImage(PictureBox1, Image.FromFile(openDialog.FileName))

        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs)
        ' The relative path is resolved against the process's current directory, so the
        ' placeholder must sit in a REP folder there.
        RemplacerImage(PictureBox1, Image.FromFile("REP/placeholder.png"))

        'On peut toujours supprimer mais juste mettre une image par défaut
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs)
        Dim saveDialog As New SaveFileDialog()

        ' No filter is set, so any file name can be chosen. Image.Save with only a path encodes in
        ' the image's own format, not by the extension the user typed.
        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' Enregistrer l'image depuis la PictureBox vers le fichier choisi
            PictureBox1.Image.Save(saveDialog.FileName)

        End If

    End Sub


    Private Sub Button25_Click(sender As Object, e As EventArgs)
        Dim openDialog As New OpenFileDialog()
        openDialog.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        ' Same as Button22 but targets PictureBox3; nothing in this handler sends PictureBox3 to
        ' the display forms.
        If openDialog.ShowDialog() = DialogResult.OK Then
            ' Charger l'image dans la PictureBox
            RemplacerImage(PictureBox3, Image.FromFile(openDialog.FileName))
        End If
    End Sub


    Private Sub Button24_Click(sender As Object, e As EventArgs)
        Dim saveDialog As New SaveFileDialog()

        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' Enregistrer l'image depuis la PictureBox vers le fichier choisi
            PictureBox3.Image.Save(saveDialog.FileName)

        End If

    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        ' Runs on every keystroke, so each display shows the text as it is typed. Form2 and Form10
        ' get it through UpdateLabel28, and the Form8 screens through UpdateLabel1. Button34
        ' clears TextBox6, which sends the empty text through this same path.
        For Each frm As Form2 In form2Instances
            frm.UpdateLabel28(TextBox6.Text)
        Next
        For Each frm As Form10 In Kata1Forms
            frm.UpdateLabel28(TextBox6.Text)
        Next
        For Each frm As Form8 In form8Instances
            frm.UpdateLabel1(TextBox6.Text)
        Next
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Dim openDialog As New OpenFileDialog()
        openDialog.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        If openDialog.ShowDialog() = DialogResult.OK Then
            ' Charger l'image dans la PictureBox
            RemplacerImage(PictureBox4, Image.FromFile(openDialog.FileName))
        End If
        ' These sync calls sit outside the If, so cancelling the dialog still sends the current
        ' PictureBox4 image to the display forms again. The image is replaced before the syncs, so
        ' they send the new one.
        SyncImage2ToForm2()
        Sync1ImageToForm3()
        Sync1ImageToForm4()
        SyncImageToForm6()
        SyncImageToForm10()
        SyncImage2ToForm8()
        SyncImageToForm3r()
        SyncImageToForm4b()
    End Sub

    ''' <summary>
    ''' Each sync method below walks one list of open forms and hands PictureBox4.Image to that form
    ''' type's setter. The methods differ only in the list and the setter name.
    ''' </summary>
    Public Sub SyncImage2ToForm8()
        For Each frm As Form8 In form8Instances
            frm.SetImage(PictureBox4.Image)
        Next
    End Sub

    Public Sub SyncImage2ToForm2()
        For Each frm As Form2 In form2Instances
            frm.SetImage2(PictureBox4.Image)
        Next
    End Sub
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim saveDialog As New SaveFileDialog()

        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' Enregistrer l'image depuis la PictureBox vers le fichier choisi
            PictureBox4.Image.Save(saveDialog.FileName)

        End If

    End Sub
    Public Sub Sync1ImageToForm3()
        For Each frm As Form3 In GagnantRougeForms
            frm.Set4Image(PictureBox4.Image)
        Next
    End Sub

    Public Sub Sync1ImageToForm4()
        For Each frm As Form4 In GagnantBleuForms
            frm.Set4Image(PictureBox4.Image)
        Next
    End Sub

    Public Sub SyncImageToForm6()
        For Each frm As Form6 In TatamiForms
            frm.Set6Image(PictureBox4.Image)
        Next
    End Sub

    Public Sub SyncImageToForm10()
        For Each frm As Form10 In Kata1Forms
            frm.SetImage1(PictureBox4.Image)
        Next
    End Sub

    ''' <summary>
    ''' Same list and the same SetImage1 call as SyncImageToForm10.
    ''' </summary>
    Public Sub SyncImage2ToForm10()
        For Each frm As Form10 In Kata1Forms
            frm.SetImage1(PictureBox4.Image)
        Next
    End Sub
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' The test compares Label33's text with 1 through an implicit numeric conversion, while
        ' the subtraction uses Val. "2" becomes 1 and "1" stays 1. Label33 is not sent to any
        ' display form here.
        If Label33.Text > 1 Then
            Label33.Text = Val(Label33.Text) - 1

        Else

        End If



    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        ' Increments with no cap.
        Label33.Text = Val(Label33.Text) + 1


    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs)
        ' Zeros the red score and the three red labels Label17, Label15 and Label13, then
        ' refreshes the difference.
        PointageRouge.Text = 0
        Label17.Text = 0
        Label15.Text = 0
        Label13.Text = 0
        CheckForDiff()
        ' Label42 is read only after CheckForDiff has run. A positive value gives red minus blue,
        ' and anything else gives blue minus red. With red now 0 and blue 4, the result is -4 or
        ' 4.
        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)

        End If

    End Sub



    Private Sub Button31_Click(sender As Object, e As EventArgs)

        ' Blue counterpart of Button30: zeros PointageBleu with Label18, Label20 and Label22. The
        ' Label43 rule is the same.
        PointageBleu.Text = 0
        Label18.Text = 0
        Label20.Text = 0
        Label22.Text = 0
        CheckForDiff()

        If Val(Label42.Text) > 0 Then
            Label43.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        Else
            Label43.Text = Val(PointageBleu.Text) - Val(PointageRouge.Text)

        End If

    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs)

        ' Full bout reset covering both scores, the clock colours, Label28, both blink timers, the
        ' time values, and each name, team, checkbox and penalty label of both corners.
        PointageBleu.Text = 0
        PointageRouge.Text = 0
        Label27.ForeColor = Color.Black
        Label28.ForeColor = Color.Black
        Label28.Text = 0
        ' CheckForDiff runs once, after both scores are 0 and before the corner fields below are
        ' cleared.
        CheckForDiff()

        Timer3.Stop()
        Timer4.Stop() ' sinon son prochain tick relance Timer3 et le clignotement
        ' TickCounter returns to 0. MNTE and Seconds are reloaded from NumericUpDown5 and
        ' NumericUpDown6, where Val gives 0 for blank text, and Milliseconds becomes "00".
        ' Label27's text is not rewritten here.
        TickCounter = 0
        MNTE = Val(NumericUpDown5.Text)
        Seconds = Val(NumericUpDown6.Text)
        Milliseconds = "00"

        NomRouge.Text = ""
        EquipeRouge.Text = ""
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        Label13.Text = 0
        Label15.Text = 0
        Label17.Text = 0

        CheckBox13.Checked = False
        CheckBox11.Checked = False
        TextBox4.Text = ""
        TextBox3.Text = ""
        CheckBox10.Checked = False
        CheckBox9.Checked = False
        CheckBox8.Checked = False
        CheckBox7.Checked = False
        CheckBox6.Checked = False

        Label22.Text = 0
        Label20.Text = 0
        Label18.Text = 0

        CheckBox14.Checked = False
        CheckBox12.Checked = False
        PointageBleu.Text = 0
        Label18.Text = 0
        Label20.Text = 0
        Label22.Text = 0

    End Sub

    Private Sub ResetClockDisplay()

        ' The text is built from MNTE and Seconds as they stand before the reload below, each
        ' padded to two digits: 2 and 5 give "02:05".
        Label27.Text = Format(MNTE, "00") & ":" & Format(Seconds, "00")
        ' Form8 here is the class's default instance, not one of the forms in form8Instances, so
        ' only that instance gets the reset time and the yellow colour.
        Form8.Label22.Text = Format(MNTE, "00") & ":" & Format(Seconds, "00")
        Label27.ForeColor = Color.Black
        Label28.ForeColor = Color.Black
        Form8.Label22.ForeColor = Color.Yellow
        Form8.Label23.ForeColor = Color.Yellow
        Label28.Text = 0

        Timer3.Stop()
        TickCounter = 0
        MNTE = Val(NumericUpDown5.Text)
        Seconds = Val(NumericUpDown6.Text)
        Milliseconds = "00"
        ' Visibility is forced back on because a blink stopped between Timer3 and Timer4 ticks may
        ' have left these labels hidden.
        Label27.Visible = True
        Label28.Visible = True
        Form8.Label22.Visible = True
        Form8.Label23.Visible = True
        Timer4.Stop()

    End Sub

    Private Sub StopClockBlink()
        ' Both timers must stop because each tick handler enables the other. If Timer3 alone is
        ' stopped, Timer4's next tick starts it again.
        Timer3.Stop()
        Timer4.Stop()
    End Sub
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        ' Vérifie si timer n'est pas déjà en cours
        If Not timerMain.Enabled Then
            ' Everything inside this If runs only while timerMain is stopped. It loads the start
            ' time, resets the blink state and the alarm flag, stops Timerflash, Timer1 and
            ' Timer11, and shows the scores and Label5 and Label6.
            SetInitialTime()
            ' mise en place des couleur et initialisation et modification du bool d'alarme

            Label27.ForeColor = Color.White
            Label28.ForeColor = Color.White
            alarmeJouee15s = False

            ' réinitialisation des valeurs pour tout clignoter  décompte par 3 (Sachant que 2 = allumé, 1 = éteint, 0 = allumé)
            clignotementCount = 0
            clignoter = False

            'Arrete l'effet clignotant
            Timerflash.Stop()
            Label27.Visible = True

            Label28.Visible = True

            'Stop le timer de base car remplacé ou effacé par tsc
            Timer1.Stop()
            Label5.Visible = True
            Label6.Visible = True

            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '     logique pour une meilleure lisibilité    '
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            Button18.Enabled = True
            Button19.Enabled = True
            '''''''''''''''''''''''''''''''''''''''''''''''''''


            ' FONCTION TIME UPDATE POUR TOUT LES FORMS
            For Each frm As Form2 In form2Instances
                ' Form2 and Form10 screens receive the Label27 and Label28 text as it stands after
                ' SetInitialTime, so they start from the same time as this form.
                frm.Updatetime(Label27.Text, Label28.Text)
            Next

            For Each frm As Form10 In Kata1Forms
                frm.Updatetime(Label27.Text, Label28.Text)
            Next


            Label27.ForeColor = Color.White
            Label28.ForeColor = Color.White
            UpdateAllForm2Colors(Color.White)
            UpdateForm2Red(Color.Red)
            UpdateForm2blue(Color.Blue)

            Timer11.Stop()

            PointageRouge.Visible = True
            PointageBleu.Visible = True


        End If
        ' From here on the code runs whether or not timerMain was already running. Timer13 and the
        ' flash timers of the Form2 and Form10 screens stop, and Button33.Enabled, read at this
        ' point, is passed as the flag to the label and score updates.
        Timer13.Stop()
        For Each frm As Form2 In form2Instances
            frm.TimerFlash1.Stop()
        Next

        For Each frm As Form10 In Kata1Forms
            frm.TimerFlash10.Stop()
        Next


        For Each frm As Form2 In form2Instances
            frm.UpdateLabel22Blanc(Button33.Enabled)
        Next

        For Each frm As Form2 In form2Instances
            frm.UpdateLabel23Blanc(Button33.Enabled)
        Next
        For Each frm As Form10 In Kata1Forms
            frm.UpdateLabel22Blanc(Button33.Enabled)
        Next

        For Each frm As Form10 In Kata1Forms
            frm.UpdateLabel23Blanc(Button33.Enabled)
        Next

        ' Only the Form2 screens have their score flash timers TimerFlashPB and TimerFlashPR
        ' stopped and their score labels updated. The Form10 screens get only the time labels.
        For Each frm As Form2 In form2Instances
            frm.TimerFlashPB.Stop()
        Next

        For Each frm As Form2 In form2Instances
            frm.TimerFlashPR.Stop()
        Next

        For Each frm As Form2 In form2Instances
            frm.Updatepointagerouge(Button33.Enabled)
        Next

        For Each frm As Form2 In form2Instances
            frm.Updatepointagebleu(Button33.Enabled)
        Next


    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click

        TextBox6.Text = ""

    End Sub

    ''' <summary>
    ''' Timer3 and Timer4 form a two-step blink. Timer3 plays the end sound, hides the clock labels
    ''' here and on Form8's default instance, then hands over to Timer4, which shows them and hands
    ''' back. While isLoading is True, no sound plays and neither timer restarts the other, so the
    ''' cycle ends after the current tick and the labels stay as that tick set them.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        If Not isLoading Then

            EndSoundPlayer.Play()

        End If

        Label27.Visible = False
        Label28.Visible = False
        Form8.Label22.Visible = False
        Form8.Label23.Visible = False
        ' Timer3 turns itself off before turning on Timer4, so the two timers take turns rather
        ' than run together.
        Timer3.Enabled = False

        If Not isLoading Then

            Timer4.Enabled = True


        End If
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Label27.Visible = True
        Label28.Visible = True
        Form8.Label22.Visible = True
        Form8.Label23.Visible = True
        Timer4.Enabled = False

        If Not isLoading Then

            Timer3.Enabled = True

        End If
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        ' Vérifie si timer n'est pas déjà en cours
        If Not timerMain.Enabled Then
            ' Lighter variant of Button33: it loads the start time only while timerMain is
            ' stopped. It leaves the alarm flag, Button19, the score labels and the Form2 score
            ' flash timers alone. Button18 is enabled even when the clock was already running,
            ' because that line sits outside the If.
            SetInitialTime()

            Label27.ForeColor = Color.White
            Label28.ForeColor = Color.White

        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''
        '     logique pour une meilleure lisibilité    '
        '''''''''''''''''''''''''''''''''''''''''''''''''''
        Button18.Enabled = True
        '''''''''''''''''''''''''''''''''''''''''''''''''''

        ' FONCTION TIME UPDATE POUR TOUT LES FORMS

        For Each frm As Form2 In form2Instances
            frm.Updatetime(Label27.Text, Label28.Text)
        Next

        For Each frm As Form10 In Kata1Forms
            frm.Updatetime(Label27.Text, Label28.Text)
        Next


        Label27.ForeColor = Color.White
        Label28.ForeColor = Color.White
        UpdateAllForm2Colors(Color.White)

        For Each frm As Form2 In form2Instances
            frm.UpdateLabel22Blanc(Button35.Enabled)
        Next

        For Each frm As Form2 In form2Instances
            frm.UpdateLabel23Blanc(Button35.Enabled)
        Next
        For Each frm As Form2 In form2Instances
            frm.TimerFlash1.Stop()
        Next


        For Each frm As Form10 In Kata1Forms
            frm.UpdateLabel22Blanc(Button35.Enabled)
        Next

        For Each frm As Form10 In Kata1Forms
            frm.UpdateLabel23Blanc(Button35.Enabled)
        Next
        For Each frm As Form10 In Kata1Forms
            frm.TimerFlash10.Stop()
        Next
        Timer13.Stop()
        ' The blink stopped here may have left the time hidden.
        Label27.Visible = True
        Label28.Visible = True

    End Sub

    Public Sub ToggleEnabled()
        ' Flips the whole form's Enabled, which blocks input to every child control; a second call
        ' restores the previous state.
        Me.Enabled = Not Me.Enabled

    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Suppressions
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            DataGridView1.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub DataGridView1_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        ' Committing as soon as the cell becomes dirty makes checkbox and combo cells raise
        ' CellValueChanged at once, not when the user leaves the cell.
        If DataGridView1.IsCurrentCellDirty Then
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Acts as a toggle. If any Form6 windows are open, all are closed and the list is emptied;
        ' otherwise new windows are opened, so a second click closes what the first opened.
        If TatamiForms.Count > 0 Then
            ' Fermer les formulaires 6 existants
            For Each frm As Form6 In TatamiForms
                frm.Close()
            Next
            ' Vider la liste des instances de formulaire 6 ouverts
            TatamiForms.Clear()
        Else

            ' Trouver les écrans disponibles, exclure l'écran principal (primaire)
            Dim screens As List(Of Screen) = Screen.AllScreens.Where(Function(s) Not s.Primary).ToList()

            ' Vérifier qu'il y a au moins 1 écran secondaire disponible
            If screens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                Return
            End If

            ' Ouvrir plusieurs formulaires, un par écran disponible
            For i As Integer = 0 To Math.Min(2, screens.Count - 1) ' Limiter le nombre de formulaires à 3 ou le nombre d'écrans secondaires disponibles
                ' Opens one Form6 per secondary screen, capped at three. Math.Min(2, count - 1)
                ' gives i = 0 only for one screen, and 0 to 2 for four screens.
                Dim tatamiForm As New Form6()
                ' A manual start position with Location set before Show places the window on its
                ' screen, and maximizing then fills that screen.
                tatamiForm.StartPosition = FormStartPosition.Manual

                tatamiForm.Location = screens(i).Bounds.Location ' Positionner le formulaire sur l'écran correspondant
                tatamiForm.WindowState = FormWindowState.Maximized ' Définir le formulaire en plein écran
                tatamiForm.TopMost = True ' Toujours au premier plan

                tatamiForm.Show()
                tatamiForm.BringToFront()

                ' Each new window starts from the current CheckBox16 state and the Label29 value.
                ' Its image is cleared here, and SyncImageToForm6 after the loop then gives the
                ' new windows PictureBox4's image.
                tatamiForm.UpdateLabel3Visible(CheckBox16.Checked)
                tatamiForm.PictureBox1.Image = Nothing
                tatamiForm.UpdateLabel2(Label29.Text)
                ' Ajouter l'instance de ce formulaire à la liste
                TatamiForms.Add(tatamiForm)
            Next

            ' synch de l'image(scoreboard) aux formulaires 6
            SyncImageToForm6()
        End If

    End Sub

    Private Sub Label9_TextChanged(sender As Object, e As EventArgs)
        CheckForDiff()
    End Sub

    Private Sub Label8_TextChanged(sender As Object, e As EventArgs)
        CheckForDiff()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs)
        ' Resets PictureBox3 to the placeholder without updating any display form.
        RemplacerImage(PictureBox3, Image.FromFile("REP/placeholder.png"))

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        RemplacerImage(PictureBox4, Image.FromFile("REP/placeholder.png"))
        ' The open timer screens (form8Instances) get a copy of the placeholder.
        SyncImage2ToForm8()

        ' The Form2, Form3, Form4 and Form6 screens are left with no image at all. The Form10
        ' screens below get the placeholder through SetImage1, as the Form8 screens did above.
        For Each frm As Form2 In form2Instances
            frm.PictureBox1.Image = Nothing

        Next

        For Each frm As Form3 In GagnantRougeForms
            frm.PictureBox1.Image = Nothing

        Next

        For Each frm As Form4 In GagnantBleuForms
            frm.PictureBox1.Image = Nothing

        Next

        For Each frm As Form6 In TatamiForms
            frm.PictureBox1.Image = Nothing

        Next


        For Each frm As Form10 In Kata1Forms
            frm.SetImage1(PictureBox4.Image)

        Next
    End Sub

End Class
