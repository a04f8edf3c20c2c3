' Drives the kata-judging side of the scoring form. Each judge's red or blue flag button writes a
' 1/0 vote pair into labels, and the totals are summed over the 3, 5 or 7 judges picked by the
' mode buttons, whose texts are the shared mode flag. Once every active judge has voted, the open
' Form10 shows the winning side. Timers blink scores here and on every Form2 window, and toggle
' buttons open or close winner windows on secondary screens, record the bout through
' AjouterLigneKata and push names, scores and images to them.
Imports System.Data.OleDb
Imports System.Media
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Imports System.Net.Sockets

Partial Public Class Kumite
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Blinks the winning side's score. On each tick the winner's label takes the current fadingOut
    ''' value while the loser's label is forced visible, then the flag flips, so the label shows on
    ''' one tick and hides on the next. It also starts the matching flash timer on every Form2
    ''' window each tick. If gagnante is neither "rouge" nor "bleu", nothing is shown or hidden, but
    ''' the flag still flips.
    ''' </summary>
    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick

        ' Static keeps the value between ticks; it starts True, so the first tick leaves the
        ' winner's label visible.
        Static fadingOut As Boolean = True

        Select Case gagnante
            Case "rouge"
                ' Si fadingOut, on montre le texte ; sinon, on masque
                PointageRouge.Visible = fadingOut
                PointageBleu.Visible = True
                For Each f In form2Instances
                    f.TimerFlashPR.Start()
                Next
            Case "bleu"
                PointageBleu.Visible = fadingOut
                PointageRouge.Visible = True
                For Each f In form2Instances
                    f.TimerFlashPB.Start()
                Next
        End Select

        fadingOut = Not fadingOut ' Inverser l'état du clignotement
    End Sub

    Private Sub chkCouleur14s_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs)

    End Sub



    ''' <summary>
    ''' Alternates the Form2 red scores between bright red and a dark red (60,0,0) using the shared
    ''' flashState field, so two ticks make one full flash.
    ''' </summary>
    Private Sub Timer12_Tick(sender As Object, e As EventArgs)
        flashState = Not flashState
        Dim color As Color = If(flashState, Color.Red, Color.FromArgb(60, 0, 0))

        For Each f As Form2 In form2Instances
            f.PointageRouge.ForeColor = color
        Next
    End Sub

    ''' <summary>
    ''' Blinks both labels only while both read 0. Val turns empty or non-numeric text into 0, so
    ''' that text counts as zero too. Once either label is nonzero, the tick does nothing, but the
    ''' timer keeps running.
    ''' </summary>
    Private Sub Timer13_Tick(sender As Object, e As EventArgs) Handles Timer13.Tick
        If Val(Label27.Text) = 0 And Val(Label28.Text) = 0 Then
            clignoter = Not clignoter
            Label27.Visible = clignoter
            Label28.Visible = clignoter
            ' Each tick counts one visibility change, so 100 ticks give 50 hide/show cycles before
            ' the timer stops.
            clignotementCount += 1

            If clignotementCount >= 100 Then
                ' Stopping leaves both labels visible, whatever state the last toggle left, and
                ' the counter is set to -1 rather than 0.
                Timer13.Stop()
                Label27.Visible = True
                Label28.Visible = True
                clignotementCount = -1
            End If

            ' Runs on every blinking tick, including the one that stops this timer.
            For Each f As Form2 In form2Instances
                f.TimerFlash1.Start()
            Next
        End If
    End Sub

    Private Sub Label29_Click(sender As Object, e As EventArgs) Handles Label29.Click
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Label127_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Toggles the blue winner windows. If any are open, they are all closed and the list is
    ''' emptied; otherwise one Form4 opens at the top-left corner of each secondary screen. After
    ''' either branch the labels are pushed and the image is synced; after closing, the loops see an
    ''' empty list, so only the image sync does work.
    ''' </summary>
    Private Sub Button80_Click(sender As Object, e As EventArgs) Handles Button80.Click
        If GagnantBleuForms.Count > 0 Then
            For Each f In GagnantBleuForms
                f.Close()
            Next
            GagnantBleuForms.Clear()
        Else
            ' Only non-primary screens count; with none, the method returns before any label
            ' update or image sync.
            Dim screens = Screen.AllScreens.Where(Function(s) Not s.Primary).ToList()
            If screens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                Exit Sub
            End If
            ' Math.Min caps the index at 2, so at most three windows open: with 5 secondary
            ' screens i runs from 0 to 2, and with 1 screen only i = 0.
            For i = 0 To Math.Min(2, screens.Count - 1)
                Dim f As New Form4
                f.StartPosition = FormStartPosition.Manual
                f.Location = screens(i).Bounds.Location
                f.Show()
                ' The bout is recorded once, with the first window, however many screens open.
                ' The blue values come before the red ones here.
                If i = 0 Then AjouterLigneKata(Label29.Text, TextBox19.Text, Label133.Text, TextBox17.Text, TextBox16.Text, Label132.Text, TextBox14.Text, TextBox20.Text)
                GagnantBleuForms.Add(f)
            Next
        End If

        ' --- Mise à jour des libellés pour tous les gagnants bleus créés ---
        For Each form In GagnantBleuForms
            form.UpdateLabel4(TextBox19.Text)
        Next

        For Each form In GagnantBleuForms
            form.UpdateLabel2(TextBox18.Text)
        Next

        For Each form In GagnantBleuForms
            form.UpdateLabel5(TextBox17.Text)
        Next

        For Each form In GagnantBleuForms
            form.UpdateLabel6(TextBox20.Text)
        Next

        ' Appel interne pour synchroniser l'image sur tous les formulaires 4b existants
        SyncImageToForm4b()
    End Sub

    ''' <summary>
    ''' Red counterpart of Button80, opening Form3 windows and pushing the red texts. The first loop
    ''' runs before the toggle, so windows about to be closed still receive TextBox20 first.
    ''' </summary>
    Private Sub Button79_Click(sender As Object, e As EventArgs) Handles Button79.Click
        For Each form In GagnantRougeForms
            form.UpdateLabel6(TextBox20.Text)
        Next

        If GagnantRougeForms.Count > 0 Then
            For Each f In GagnantRougeForms
                f.Close()
            Next
            GagnantRougeForms.Clear()
        Else
            Dim screens = Screen.AllScreens.Where(Function(s) Not s.Primary).ToList()
            If screens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                Exit Sub
            End If
            For i = 0 To Math.Min(2, screens.Count - 1)
                Dim f As New Form3
                f.StartPosition = FormStartPosition.Manual
                f.Location = screens(i).Bounds.Location
                f.Show()

                ' Here the red values are passed first and the blue ones after; Label132 and
                ' Label133 hold the red and blue flag totals.
                If i = 0 Then AjouterLigneKata(Label29.Text, TextBox16.Text, Label132.Text, TextBox14.Text, TextBox19.Text, Label133.Text, TextBox17.Text, TextBox20.Text)
                GagnantRougeForms.Add(f)
            Next
        End If

        For Each form In GagnantRougeForms
            form.UpdateTB16(TextBox16.Text)
        Next

        For Each form In GagnantRougeForms
            form.UpdateTB15(TextBox15.Text)
        Next

        For Each form In GagnantRougeForms
            form.UpdateTB14(TextBox14.Text)
        Next

        ' Mise à jour du label à la valeur de TextBox20 pour tous les gagnants rouges créés
        For Each form In GagnantRougeForms
            form.UpdateLabel6(TextBox20.Text)
        Next
        ' Appel interne pour synchroniser l'image sur tous les formulaires 3r existants
        SyncImageToForm3r()
    End Sub


    ''' <summary>
    ''' Pushes each edit live to the open red winner windows and to Kata1Forms, so they follow the
    ''' text without being reopened.
    ''' </summary>
    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles TextBox16.TextChanged
        ' Mettre à jour le formulaire GagnantRouge
        For Each form In GagnantRougeForms
            form.UpdateTB16(TextBox16.Text)
        Next

        For Each form In Kata1Forms
            form.UpdateLabel2(TextBox16.Text)
        Next

    End Sub

    ''' <summary>
    ''' TextBox15 goes to UpdateTB15 on the red winner windows but to UpdateLabel20 on Kata1Forms.
    ''' </summary>
    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles TextBox15.TextChanged
        For Each form In GagnantRougeForms
            form.UpdateTB15(TextBox15.Text)
        Next
        For Each form In Kata1Forms
            form.UpdateLabel20(TextBox15.Text)
        Next
    End Sub

    ''' <summary>
    ''' TextBox14 feeds UpdateTB14 on the red winner windows and UpdateLabel3 on Kata1Forms.
    ''' </summary>
    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        ' Mettre à jour le formulaire GagnantRouge
        For Each form In GagnantRougeForms
            form.UpdateTB14(TextBox14.Text)
        Next

        For Each form In Kata1Forms
            form.UpdateLabel3(TextBox14.Text)
        Next
    End Sub

    Private Sub TabPage15_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Lets the user pick an image for PictureBox5. On cancel the picture is unchanged, but both
    ''' syncs still run and resend the current image.
    ''' </summary>
    Private Sub Button83_Click(sender As Object, e As EventArgs) Handles Button83.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        If ofd.ShowDialog() = DialogResult.OK Then
            ' Image.FromFile throws if the chosen file cannot be read as an image, and nothing in
            ' this handler catches it.
            RemplacerImage(PictureBox5, Image.FromFile(ofd.FileName))
        End If
        ' Appel interne pour synchroniser l'image sur tous les formulaires 4b existants
        SyncImageToForm4b()

        Sync1ImageToForm10b()
    End Sub

    ''' <summary>
    ''' Sends three picture boxes to each Kata1Form: PictureBox5 through SetImage1r, PictureBox7
    ''' through SetImage1b and PictureBox4 through SetImage1. It does nothing when no Kata1Form is
    ''' open.
    ''' </summary>
    Public Sub SyncImageToForm10b()
        For Each form In Kata1Forms
            form.SetImage1r(PictureBox5.Image)
            form.SetImage1b(PictureBox7.Image)
            form.SetImage1(PictureBox4.Image)
        Next
    End Sub

    ''' <summary>
    ''' A two-state toggle keyed on the text: only "Activé" switches to "Désactivé", and any other
    ''' text, including the initial one, switches to "Activé". Green marks enabled and grey marks
    ''' disabled.
    ''' </summary>
    Private Sub Button85_Click(sender As Object, e As EventArgs) Handles Button85.Click

        If Button85.Text = "Activé" Then
            Button85.Text = "Désactivé"
            Button85.BackColor = Color.LightGray
            Button85.ForeColor = Color.Black
        Else
            Button85.Text = "Activé"
            Button85.BackColor = Color.LightGreen
            Button85.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Same text-keyed toggle as Button85, for Button86.
    ''' </summary>
    Private Sub Button86_Click(sender As Object, e As EventArgs) Handles Button86.Click
        If Button86.Text = "Activé" Then
            Button86.Text = "Désactivé"
            Button86.BackColor = Color.LightGray
            Button86.ForeColor = Color.Black
        Else
            Button86.Text = "Activé"
            Button86.BackColor = Color.LightGreen
            Button86.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Red flag for judge 3. It marks this button red, resets its blue partner Button96 to grey,
    ''' and stores the vote as 1 in Label138 (red) and 0 in Label139 (blue), so a later click on
    ''' either side overwrites the vote rather than adding to it. The totals are then recomputed.
    ''' </summary>
    Private Sub Button89_Click(sender As Object, e As EventArgs) Handles Button89.Click
        ' Activer le bouton Drapeau
        Button89.Text = "Drapeau"
        Button89.BackColor = Color.Red
        Button89.ForeColor = Color.Black

        Button96.Text = "Bleu"
        Button96.BackColor = Color.LightGray
        Button96.ForeColor = Color.Black

        If Button89.Text = "Drapeau" Then
            Label138.Text = "1"
            Label139.Text = "0"
        Else
        End If

        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
        CouleurGagnant1()
    End Sub

    ''' <summary>
    ''' Selects 3-judge mode: it shows the first three judge panels, hides the other four, and sets
    ''' the other mode buttons' text to "désactivé". The button text is the mode flag read by
    ''' UpdateLabel132, UpdateLabel133 and CouleurGagnant1, so only one mode reads as active at a
    ''' time.
    ''' </summary>
    Private Sub Button101_Click(sender As Object, e As EventArgs) Handles Button101.Click
        Button101.Select()
        Button101.Text = "3 Juges activé"
        Button101.BackColor = Color.Green
        Button101.ForeColor = Color.Black

        Button102.Text = "5 Juges désactivé"
        Button102.BackColor = Color.LightGray
        Button102.ForeColor = Color.Black

        Button103.Text = "7 Juges désactivé"
        Button103.BackColor = Color.LightGray
        Button103.ForeColor = Color.Black

        Panel30.Visible = True
        Panel29.Visible = True
        Panel28.Visible = True

        ' Hidden judges keep whatever vote labels they had; the sums in this mode simply skip
        ' them.
        Panel27.Visible = False
        Panel26.Visible = False
        Panel25.Visible = False
        Panel24.Visible = False


        CouleurGagnant1()
        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
    End Sub

    ''' <summary>
    ''' 5-judge mode: panels 30 down to 26 are shown, and panels 25 and 24 are hidden.
    ''' </summary>
    Private Sub Button102_Click(sender As Object, e As EventArgs) Handles Button102.Click
        Button102.Select()
        Button102.Text = "5 Juges activé"
        Button102.BackColor = Color.Green
        Button102.ForeColor = Color.Black

        Button101.Text = "3 Juges désactivé"
        Button101.BackColor = Color.LightGray
        Button101.ForeColor = Color.Black

        Button103.Text = "7 Juges désactivé"
        Button103.BackColor = Color.LightGray
        Button103.ForeColor = Color.Black

        Panel30.Visible = True
        Panel29.Visible = True
        Panel28.Visible = True
        Panel27.Visible = True
        Panel26.Visible = True

        Panel25.Visible = False
        Panel24.Visible = False


        CouleurGagnant1()
        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
    End Sub


    ''' <summary>
    ''' 7-judge mode: all seven judge panels are shown.
    ''' </summary>
    Private Sub Button103_Click(sender As Object, e As EventArgs) Handles Button103.Click
        Button103.Select()
        Button103.Text = "7 Juges activé"
        Button103.BackColor = Color.Green
        Button103.ForeColor = Color.Black

        Button102.Text = "5 Juges désactivé"
        Button102.BackColor = Color.LightGray
        Button102.ForeColor = Color.Black

        Button101.Text = "3 Juges désactivé"
        Button101.BackColor = Color.LightGray
        Button101.ForeColor = Color.Black

        Panel30.Visible = True
        Panel29.Visible = True
        Panel28.Visible = True
        Panel27.Visible = True
        Panel26.Visible = True
        Panel25.Visible = True
        Panel24.Visible = True

        CouleurGagnant1()
        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
    End Sub

    ''' <summary>
    ''' Shows the winner on the first open Form10 once every judge in the active mode has voted, and
    ''' does nothing when no Form10 is open. A judge has voted when its red button is Color.Red or
    ''' its blue button is Color.Blue, colours set by the flag handlers. Label131's trimmed text
    ''' picks the side: "Rouge" shows "Gagnant(e)" on Label9, "Bleu" shows it on Label67, and
    ''' anything else clears both.
    ''' </summary>
    Public Sub CouleurGagnant1()
        If Application.OpenForms().OfType(Of Form10).Any Then
            Dim form10 As Form10 = Application.OpenForms().OfType(Of Form10).FirstOrDefault
            Dim labelText As String = Label131.Text.Trim()

            Button101.Select()
            ' For example, in 3-judge mode with judges 1 and 2 voted and judge 3 still grey, the
            ' condition fails and Form10's labels are left as they were.
            If Button101.Text = "3 Juges activé" Then
                If (Button87.BackColor = Color.Red OrElse Button94.BackColor = Color.Blue) AndAlso
        (Button88.BackColor = Color.Red OrElse Button95.BackColor = Color.Blue) AndAlso
        (Button89.BackColor = Color.Red OrElse Button96.BackColor = Color.Blue) Then
                    If labelText = "Rouge" Then
                        form10.Label9.Visible = True
                        form10.Label9.Text = "Gagnant(e)"
                        form10.Label67.Visible = False
                        form10.Label67.Text = ""
                    ElseIf labelText = "Bleu" Then
                        form10.Label67.Visible = True
                        form10.Label67.Text = "Gagnant(e)"
                        form10.Label9.Visible = False
                        form10.Label9.Text = ""
                    Else
                        form10.Label9.Visible = False
                        form10.Label9.Text = ""
                        form10.Label67.Visible = False
                        form10.Label67.Text = ""
                    End If
                End If
            End If


            ' Each mode block is checked on its own. The mode handlers leave only one button
            ' reading exactly its "activé" text, so at most one block acts.
            Button102.Select()
            If Button102.Text = "5 Juges activé" Then
                If (Button87.BackColor = Color.Red OrElse Button94.BackColor = Color.Blue) AndAlso
                    (Button88.BackColor = Color.Red OrElse Button95.BackColor = Color.Blue) AndAlso
                    (Button89.BackColor = Color.Red OrElse Button96.BackColor = Color.Blue) AndAlso
                    (Button90.BackColor = Color.Red OrElse Button97.BackColor = Color.Blue) AndAlso
                    (Button91.BackColor = Color.Red OrElse Button98.BackColor = Color.Blue) Then

                    If labelText = "Rouge" Then
                        form10.Label9.Visible = True
                        form10.Label9.Text = "Gagnant(e)"
                        form10.Label67.Visible = False
                        form10.Label67.Text = ""
                    ElseIf labelText = "Bleu" Then
                        form10.Label67.Visible = True
                        form10.Label67.Text = "Gagnant(e)"
                        form10.Label9.Visible = False
                        form10.Label9.Text = ""
                    Else
                        form10.Label9.Visible = False
                        form10.Label9.Text = ""
                        form10.Label67.Visible = False
                        form10.Label67.Text = ""
                    End If
                End If
            End If

            Button103.Select()
            If Button103.Text = "7 Juges activé" Then
                If (Button87.BackColor = Color.Red OrElse Button94.BackColor = Color.Blue) AndAlso
        (Button88.BackColor = Color.Red OrElse Button95.BackColor = Color.Blue) AndAlso
        (Button89.BackColor = Color.Red OrElse Button96.BackColor = Color.Blue) AndAlso
        (Button90.BackColor = Color.Red OrElse Button97.BackColor = Color.Blue) AndAlso
        (Button91.BackColor = Color.Red OrElse Button98.BackColor = Color.Blue) AndAlso
        (Button92.BackColor = Color.Red OrElse Button99.BackColor = Color.Blue) AndAlso
        (Button93.BackColor = Color.Red OrElse Button100.BackColor = Color.Blue) Then
                    If labelText = "Rouge" Then
                        form10.Label9.Visible = True
                        form10.Label9.Text = "Gagnant(e)"
                        form10.Label67.Visible = False
                        form10.Label67.Text = ""
                    ElseIf labelText = "Bleu" Then
                        form10.Label67.Visible = True
                        form10.Label67.Text = "Gagnant(e)"
                        form10.Label9.Visible = False
                        form10.Label9.Text = ""
                    Else
                        form10.Label9.Visible = False
                        form10.Label9.Text = ""
                        form10.Label67.Visible = False
                        form10.Label67.Text = ""
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Computes the red total by adding the even-numbered vote labels of the active judges. The
    ''' first matching mode text wins, in the order 3, 5, 7, and with no mode active the total is 0.
    ''' For example, 3 judges with votes 1, 0, 1 in Label134, Label136 and Label138 give 2. CInt
    ''' needs each summed label to hold an integer; empty or non-numeric text throws.
    ''' </summary>
    Private Sub UpdateLabel132()
        Dim sum As Integer = 0
        Button101.Select()
        If Button101.Text = "3 Juges activé" Then
            sum = CInt(Label134.Text) + CInt(Label136.Text) + CInt(Label138.Text)
            Button102.Select()
        ElseIf Button102.Text = "5 Juges activé" Then
            sum = CInt(Label134.Text) + CInt(Label136.Text) + CInt(Label138.Text) + CInt(Label140.Text) + CInt(Label142.Text)
            Button103.Select()
        ElseIf Button103.Text = "7 Juges activé" Then
            sum = CInt(Label134.Text) + CInt(Label136.Text) + CInt(Label138.Text) + CInt(Label140.Text) + CInt(Label142.Text) + CInt(Label144.Text) + CInt(Label146.Text)
        End If
        Label132.Text = sum.ToString()
    End Sub

    ''' <summary>
    ''' Blue total over the odd-numbered labels, with the same mode rules; with 3 judges where two
    ''' voted red and one voted blue, Label133 becomes 1.
    ''' </summary>
    Private Sub UpdateLabel133()
        Dim sum2 As Integer = 0

        If Button101.Text = "3 Juges activé" Then
            sum2 = CInt(Label135.Text) + CInt(Label137.Text) + CInt(Label139.Text)
        ElseIf Button102.Text = "5 Juges activé" Then
            sum2 = CInt(Label135.Text) + CInt(Label137.Text) + CInt(Label139.Text) + CInt(Label141.Text) + CInt(Label143.Text)
        ElseIf Button103.Text = "7 Juges activé" Then
            sum2 = CInt(Label135.Text) + CInt(Label137.Text) + CInt(Label139.Text) + CInt(Label141.Text) + CInt(Label143.Text) + CInt(Label145.Text) + CInt(Label147.Text)
        End If
        Label133.Text = sum2.ToString()
        ' Every vote ends here, so the screen shows the winner after the last flag, whichever judge.
        CouleurGagnant1()
    End Sub

    ''' <summary>
    ''' Red flag for judge 1, following the same pattern as Button89 with Label134 and Label135 and
    ''' with Button94 as the blue partner. Judges 1 to 7 use red buttons 87 to 93, blue buttons 94
    ''' to 100, and label pairs 134/135 through 146/147.
    ''' </summary>
    Private Sub Button87_Click(sender As Object, e As EventArgs) Handles Button87.Click
        Button87.Text = "Drapeau"
        Button87.BackColor = Color.Red
        Button87.ForeColor = Color.Black

        Button94.Text = "Bleu"
        Button94.BackColor = Color.LightGray
        Button94.ForeColor = Color.Black

        If Button87.Text = "Drapeau" Then
            Label134.Text = "1"
            Label135.Text = "0"
        Else
        End If

        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
        ' CouleurGagnant1 already runs inside UpdateLabel133 and runs again here; Button90 to
        ' Button93 get only the inner call.
        CouleurGagnant1()
    End Sub

    Private Sub Button88_Click(sender As Object, e As EventArgs) Handles Button88.Click
        Button88.Text = "Drapeau"
        Button88.BackColor = Color.Red
        Button88.ForeColor = Color.Black

        Button95.Text = "Bleu"
        Button95.BackColor = Color.LightGray
        Button95.ForeColor = Color.Black

        If Button88.Text = "Drapeau" Then
            Label136.Text = "1"
            Label137.Text = "0"
        Else
        End If

        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
        CouleurGagnant1()
    End Sub

    ''' <summary>
    ''' Red flag for judge 4, writing Label140 and Label141, which count only in 5- and 7-judge
    ''' modes.
    ''' </summary>
    Private Sub Button90_Click(sender As Object, e As EventArgs) Handles Button90.Click
        Button90.Text = "Drapeau"
        Button90.BackColor = Color.Red
        Button90.ForeColor = Color.Black

        Button97.Text = "Bleu"
        Button97.BackColor = Color.LightGray
        Button97.ForeColor = Color.Black
        If Button90.Text = "Drapeau" Then
            Label140.Text = "1"
            Label141.Text = "0"
        Else
        End If

        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
    End Sub

    ''' <summary>
    ''' Red flag for judge 5, writing Label142 and Label143, which count only in 5- and 7-judge
    ''' modes.
    ''' </summary>
    Private Sub Button91_Click(sender As Object, e As EventArgs) Handles Button91.Click
        Button91.Text = "Drapeau"
        Button91.BackColor = Color.Red
        Button91.ForeColor = Color.Black

        Button98.Text = "Bleu"
        Button98.BackColor = Color.LightGray
        Button98.ForeColor = Color.Black
        If Button91.Text = "Drapeau" Then
            Label142.Text = "1"
            Label143.Text = "0"
        Else
        End If

        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
    End Sub

    ''' <summary>
    ''' Red flag for judge 6, writing Label144 and Label145, which count only in 7-judge mode.
    ''' </summary>
    Private Sub Button92_Click(sender As Object, e As EventArgs) Handles Button92.Click
        Button92.Text = "Drapeau"
        Button92.BackColor = Color.Red
        Button92.ForeColor = Color.Black

        Button99.Text = "Bleu"
        Button99.BackColor = Color.LightGray
        Button99.ForeColor = Color.Black
        If Button92.Text = "Drapeau" Then
            Label144.Text = "1"
            Label145.Text = "0"
        Else
        End If

        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
    End Sub

    ''' <summary>
    ''' Red flag for judge 7, writing Label146 and Label147, which count only in 7-judge mode.
    ''' </summary>
    Private Sub Button93_Click(sender As Object, e As EventArgs) Handles Button93.Click
        Button93.Text = "Drapeau"
        Button93.BackColor = Color.Red
        Button93.ForeColor = Color.Black

        Button100.Text = "Bleu"
        Button100.BackColor = Color.LightGray
        Button100.ForeColor = Color.Black
        If Button93.Text = "Drapeau" Then
            Label146.Text = "1"
            Label147.Text = "0"
        Else
        End If

        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
    End Sub

    ''' <summary>
    ''' Blue flag for judge 1: it marks this button blue, greys Button87 and sets its text to
    ''' "Rouge", then stores 0 in Label134 and 1 in Label135, replacing any earlier red vote.
    ''' </summary>
    Private Sub Button94_Click(sender As Object, e As EventArgs) Handles Button94.Click
        Button94.Text = "Drapeau"
        Button94.BackColor = Color.Blue
        Button94.ForeColor = Color.Black

        Button87.Text = "Rouge"
        Button87.BackColor = Color.LightGray
        Button87.ForeColor = Color.Black
        If Button94.Text = "Drapeau" Then
            Label134.Text = "0"
            Label135.Text = "1"
        Else
        End If
        UpdateLabel131()
        UpdateLabel132()
        UpdateLabel133()
        CouleurGagnant1()
    End Sub
End Class
