' Runs the Kumite countdown clock and mirrors scoreboard inputs to the other open windows. Text
' boxes and spinners push their values to every form in Kata1Forms, GagnantRougeForms and
' GagnantBleuForms, and the image buttons load, save or reset pictures before resyncing them.
' Button73 sets the clock, Button120 starts it, Timer15 ticks it against a stopwatch, Button124
' pauses it and Button123 resets it. Timer16 flashes the digits once time runs out. Every tick
' copies the time and its colours to each live Form8 in form8Instances, the shared list that
' ButtonOpenForm8 fills and empties, and alarm and end sounds come from paths saved in the
' application settings.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Media
Imports BunifuAnimatorNS
Imports ClosedXML
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Imports System.Drawing.Text
Imports System.Management

Partial Public Class Kumite
    Inherits Form

    ''' <summary>
    ''' Each handler in this group forwards the new text to every form in the listed collections.
    ''' The same box feeds a differently numbered label on each kind of form, so a change to the
    ''' mapping must be made for each target form type.
    ''' </summary>
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        For Each f In Kata1Forms
            f.UpdateLabel2(TextBox5.Text)
        Next
        For Each f In GagnantRougeForms
            f.UpdateLabel4(TextBox5.Text)
        Next
    End Sub

    Private Sub TextBox2_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        For Each f In Kata1Forms
            f.UpdateLabel20(TextBox2.Text)
        Next
        For Each f In GagnantRougeForms
            f.UpdateLabel2(TextBox2.Text)
        Next
    End Sub

    Private Sub TextBox1_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        For Each f In Kata1Forms
            f.UpdateLabel3(TextBox1.Text)
        Next
        For Each f In GagnantRougeForms
            f.UpdateLabel5(TextBox1.Text)
        Next
    End Sub



    ''' <summary>
    ''' TextBox13, TextBox12 and TextBox7 feed GagnantBleuForms the way TextBox5, TextBox2 and
    ''' TextBox1 feed GagnantRougeForms, using labels 4, 2 and 5 on the winner form in both cases.
    ''' </summary>
    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles TextBox13.TextChanged
        For Each f In Kata1Forms
            f.UpdateLabel6(TextBox13.Text)
        Next
        For Each f In GagnantBleuForms
            f.UpdateLabel4(TextBox13.Text)
        Next

    End Sub

    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs) Handles TextBox12.TextChanged
        For Each f In Kata1Forms
            f.UpdateLabel5(TextBox12.Text)
        Next
        For Each f In GagnantBleuForms
            f.UpdateLabel2(TextBox12.Text)
        Next

    End Sub


    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        For Each f In Kata1Forms
            f.UpdateLabel4(TextBox7.Text)
        Next
        For Each f In GagnantBleuForms
            f.UpdateLabel5(TextBox7.Text)
        Next
    End Sub

    ''' <summary>
    ''' TextBox21 is the only box here that reaches all three collections, writing label 1 on each
    ''' Kata form and label 6 on both winner forms.
    ''' </summary>
    Private Sub TextBox21_TextChanged(sender As Object, e As EventArgs) Handles TextBox21.TextChanged
        For Each f In Kata1Forms
            f.UpdateLabel1(TextBox21.Text)
        Next
        For Each f In GagnantRougeForms
            f.UpdateLabel6(TextBox21.Text)
        Next
        For Each f In GagnantBleuForms
            f.UpdateLabel6(TextBox21.Text)
        Next
    End Sub

    ''' <summary>
    ''' Image.Save with only a file name writes the image in its own format, so the extension typed
    ''' in the dialog does not convert it. PictureBox6 must already hold an image when this runs.
    ''' </summary>
    Private Sub Button106_Click(sender As Object, e As EventArgs) Handles Button106.Click
        Dim saveDialog As New SaveFileDialog()
        If saveDialog.ShowDialog() = DialogResult.OK Then
            PictureBox6.Image.Save(saveDialog.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Loads a chosen picture into PictureBox2 through RemplacerImage. The two sync calls after the
    ''' If run whether or not a file was chosen, so they always work from whatever PictureBox2
    ''' currently shows.
    ''' </summary>
    Private Sub Button115_Click(sender As Object, e As EventArgs) Handles Button115.Click
        Dim openImg As New OpenFileDialog()
        ' l'utilisateur peut choisir un fichier
        openImg.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        If openImg.ShowDialog() = DialogResult.OK Then
            RemplacerImage(PictureBox2, Image.FromFile(openImg.FileName))
        End If
        Sync2ImageToForm10r()
        SyncImageToForm3r()
    End Sub

    ''' <summary>
    ''' Same flow as Button115 but for PictureBox7, followed by the two sync calls for the other
    ''' side; these also run when the dialog is cancelled.
    ''' </summary>
    Private Sub Button118_Click(sender As Object, e As EventArgs) Handles Button118.Click
        Dim openImg As New OpenFileDialog()
        ' l'utilisateur peut choisir un fichier
        openImg.Filter = "Choose Image(*.jpg;*.png;*.gif;*.jpeg)|*.jpg;*.png;*.gif;*.jpeg"
        If openImg.ShowDialog() = DialogResult.OK Then
            RemplacerImage(PictureBox7, Image.FromFile(openImg.FileName))
        End If
        Sync2ImageToForm10b()
        SyncImageToForm4b()
    End Sub

    Private Sub Button112_Click(sender As Object, e As EventArgs) Handles Button112.Click
        Dim saveDialog As New SaveFileDialog()
        If saveDialog.ShowDialog() = DialogResult.OK Then
            PictureBox2.Image.Save(saveDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Puts REP/placeholder.png back into PictureBox7. The path is relative, so it resolves against
    ''' the process's current directory, unlike the beep fallback in PlayCustomSound, which is built
    ''' from Application.StartupPath.
    ''' </summary>
    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click
        RemplacerImage(PictureBox7, Image.FromFile("REP/placeholder.png"))
        Sync2ImageToForm10b()
        SyncImageToForm4b()
    End Sub

    Private Sub Button117_Click(sender As Object, e As EventArgs) Handles Button117.Click
        Dim saveDialog As New SaveFileDialog()
        If saveDialog.ShowDialog() = DialogResult.OK Then
            PictureBox7.Image.Save(saveDialog.FileName)
        End If
    End Sub

    Private Sub Label150_Click(sender As Object, e As EventArgs) Handles Label150.Click

    End Sub

    ''' <summary>
    ''' Each spinner handler here iterates Kata1Forms as Form10, so that list must hold only Form10
    ''' instances or the cast in the loop fails. This handler sends the same value to two labels on
    ''' each form.
    ''' </summary>
    Private Sub NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel39(NumericUpDown4.Value)
            kataForm.UpdateLabel42(NumericUpDown4.Value)

        Next
    End Sub

    Private Sub NumericUpDown3_ValueChanged_1(sender As Object, e As EventArgs) Handles NumericUpDown3.ValueChanged
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel40(NumericUpDown3.Value)
            kataForm.UpdateLabel41(NumericUpDown3.Value)
        Next
    End Sub

    ''' <summary>
    ''' Also mirrors the value into Label153 on this form before pushing it to each Form10.
    ''' </summary>
    Private Sub NumericUpDown32_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown32.ValueChanged
        Label153.Text = NumericUpDown32.Value.ToString
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel9(NumericUpDown32.Value)
        Next

    End Sub

    Private Sub NumericUpDown35_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown35.ValueChanged
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel67(NumericUpDown35.Value)

        Next
    End Sub

    ''' <summary>
    ''' Applies the clock settings without starting the clock. Each TimeSpan is built from hour,
    ''' minute and second spinners, and values above 59 carry over: 0 h, 90 min, 0 s gives 01:30:00.
    ''' </summary>
    Private Sub Button73_Click_2(sender As Object, e As EventArgs) Handles Button73.Click

        ' Régler le temps de base
        targetTime = New TimeSpan(Convert.ToInt32(NumericUpDown71.Value), Convert.ToInt32(NumericUpDown70.Value), Convert.ToInt32(NumericUpDown72.Value))

        ' Régler les temps des changements de couleur
        If CheckBoxRed.Checked Then
            ' A colour or alarm time is replaced only when its check box is ticked. An unticked
            ' one keeps its earlier value, which the tick handler ignores as long as the box stays
            ' unticked.
            redChangeTime = New TimeSpan(Convert.ToInt32(NudRedH.Value), Convert.ToInt32(NudRedM.Value), Convert.ToInt32(NudRedS.Value))
        End If
        If CheckBoxBlue.Checked Then
            blueChangeTime = New TimeSpan(Convert.ToInt32(NudBlueH.Value), Convert.ToInt32(NudBlueM.Value), Convert.ToInt32(NudBlueS.Value))
        End If
        If CheckBoxYellow.Checked Then
            yellowChangeTime = New TimeSpan(Convert.ToInt32(NudYellowH.Value), Convert.ToInt32(NudYellowM.Value), Convert.ToInt32(NudYellowS.Value))
        End If
        If CheckBoxGreen.Checked Then
            greenChangeTime = New TimeSpan(Convert.ToInt32(NudGreenH.Value), Convert.ToInt32(NudGreenM.Value), Convert.ToInt32(NudGreenS.Value))
        End If

        ' Régler les temps des alarmes
        If CheckBoxAlarm1.Checked Then
            alarm1Time = New TimeSpan(Convert.ToInt32(Alarm1HourUpDown.Value), Convert.ToInt32(Alarm1MinuteUpDown.Value), Convert.ToInt32(Alarm1SecondUpDown.Value))
        End If
        If CheckBoxAlarm2.Checked Then
            alarm2Time = New TimeSpan(Convert.ToInt32(Alarm2HourUpDown.Value), Convert.ToInt32(Alarm2MinuteUpDown.Value), Convert.ToInt32(Alarm2SecondUpDown.Value))
        End If
        If CheckBoxAlarm3.Checked Then
            alarm3Time = New TimeSpan(Convert.ToInt32(Alarm3HourUpDown.Value), Convert.ToInt32(Alarm3MinuteUpDown.Value), Convert.ToInt32(Alarm3SecondUpDown.Value))
        End If
        If CheckBoxAlarm4.Checked Then
            alarm4Time = New TimeSpan(Convert.ToInt32(NumericUpDown73.Value), Convert.ToInt32(NumericUpDown74.Value), Convert.ToInt32(NumericUpDown75.Value))
        End If

        ' Afficher le temps dans NumericUpDown après le réglage
        currentTime = targetTime
        ' Only the local labels are refreshed here. Form8 screens keep their old time until the
        ' next SynchroniserForm8 call or a reset through Button123.
        UpdateDisplay()

        ' Mise à jour du Label dans Form8
        For Each screenForm As Form8 In form8Instances
            ' Form8 receives the enabled state of Button73, not a time value.
            screenForm.UpdateLabel22(Button73.Enabled)
        Next

        ' Afficher un message contextuel
        Dim myPopup As New FormPopupMessage("Le temps a été modifié.", 2000)
        myPopup.Show()


    End Sub



    ''' <summary>
    ''' Shows whole hours, minutes and seconds in Label184 and tenths in Label183. For 00:01:05.370,
    ''' Label184 gets 00:01:05 and Label183 gets 3 (370 \ 100). The hh format shows only the hour
    ''' component, so a span of a day or more would drop the days.
    ''' </summary>
    Private Sub UpdateDisplay() ' KARATE
        Label184.Text = currentTime.ToString("hh\:mm\:ss")
        Label183.Text = (currentTime.Milliseconds \ 100).ToString()
    End Sub

    ''' <summary>
    ''' Countdown tick. At zero it ends the clock; otherwise it refreshes the display, plays sounds
    ''' for matching times, recolours the digits and finally copies the time to every Form8.
    ''' </summary>
    Private Sub Timer15_Tick(sender As Object, e As EventArgs) Handles Timer15.Tick
        ' ? Décrément d'abord
        tempsRestant = tempsRestant.Subtract(TimeSpan.FromMilliseconds(correction1))
        ' The remaining time is recomputed on every tick as dureeTotale minus the stopwatch's
        ' elapsed time, so the countdown follows real time even when ticks arrive late. Button120
        ' sets dureeTotale and restarts the stopwatch together.
        currentTime = dureeTotale - ElapsedStopwatch.Elapsed

        ' ?? Temps écoulé
        If currentTime.TotalMilliseconds <= 0 Then
            ' Clamping to zero keeps the display from showing a negative span, which the hh:mm:ss
            ' custom format would print without any sign.
            currentTime = TimeSpan.Zero
            Timer15.Stop()
            running = False
            UpdateDisplay()

            ' The end sound comes from the saved AlarmEndSoundPath. PlaySoundFromSetting falls
            ' back to the system exclamation when that file does not exist.
            PlaySoundFromSetting(My.MySettings.Default.AlarmEndSoundPath)

            ' ?? Lancement du clignotement
            If CheckBox15.Checked Then
                ' Flashing starts only when CheckBox15 is ticked. alarmeActive is set even while
                ' isLoading is true, but Timer16 stays stopped then.
                alarmeActive = True
                If Not isLoading Then Timer16.Start()
            End If

            ' Returning here skips the Form8 sync at the end of this method, so the screens are
            ' given the final zero now; a late last tick would otherwise leave them short of it.
            SynchroniserForm8()
            Return
        End If

        ' ?? Temps en cours
        If currentTime.TotalMilliseconds > 0 Then
            ' ? Décrémente d'abord le temps
            currentTime = currentTime.Subtract(TimeSpan.FromMilliseconds(10))

            ' ? Mise à jour de l'affichage
            UpdateDisplay()

            ' ? Déclenchement du son d'alarme
            If currentTime.Hours = alarmTime.Hours AndAlso
           currentTime.Minutes = alarmTime.Minutes AndAlso
           currentTime.Seconds = alarmTime.Seconds AndAlso
           currentTime.Milliseconds < 50 Then
                ' The main alarm fires when hours, minutes and seconds equal alarmTime and the
                ' milliseconds are under 50. For alarmTime 00:01:00, it fires while currentTime is
                ' in [00:01:00.000, 00:01:00.050). Unlike the four numbered alarms, it needs no
                ' check box, and since no path is passed it plays REP\beep2.wav.
                PlayCustomSound()
            End If
            ' Vérification des alarmes dans l’ordre
            If CheckBoxAlarm1.Checked AndAlso IsTimeMatch(currentTime, alarm1Time) Then
                ' Each numbered alarm is checked on its own, so several with close times can all
                ' match in one tick. Because PlayCustomSound stops the current player first, only
                ' the last matching one is heard.
                PlayCustomSound(My.MySettings.Default.Alarm1SoundPath)
            End If
            If CheckBoxAlarm2.Checked AndAlso IsTimeMatch(currentTime, alarm2Time) Then
                PlayCustomSound(My.MySettings.Default.Alarm2SoundPath)
            End If
            If CheckBoxAlarm3.Checked AndAlso IsTimeMatch(currentTime, alarm3Time) Then
                PlayCustomSound(My.MySettings.Default.Alarm3SoundPath)
            End If
            If CheckBoxAlarm4.Checked AndAlso IsTimeMatch(currentTime, alarm4Time) Then
                PlayCustomSound(My.MySettings.Default.Alarm4SoundPath)
            End If

            ' ?? Fin du chrono
            If currentTime.TotalMilliseconds <= 0 Then
                ' This second end check catches the case where the 10 ms subtraction above takes a
                ' still-positive value to zero or below within the same tick.
                Timer15.Stop()
                running = False
                UpdateDisplay()

                ' ?? Lecture du son de fin personnalisé
                PlaySoundFromSetting(My.MySettings.Default.AlarmEndSoundPath)

                ' ?? Active le clignotement si coché
                If CheckBox15.Checked Then
                    alarmeActive = True
                    If Not isLoading Then Timer16.Start()
                End If
            End If

            ' ?? Vérification du changement de couleur
            If CheckBoxRed.Checked AndAlso IsTimeMatch(currentTime, redChangeTime) Then
                ' The four colour checks run in the order red, blue, yellow, green with no Else,
                ' so if two thresholds match in the same tick the later colour wins. IsTimeMatch
                ' applies each change only around its exact threshold; the colour then stays until
                ' another change, a pause, a reset or the flash.
                Label184.ForeColor = Color.Red
                Label183.ForeColor = Color.Red

                For Each screenForm As Form8 In form8Instances
                    ' form8Instances can still hold screens that have been closed, so each loop
                    ' over it skips disposed ones before touching their labels.
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Red
                        screenForm.Label23.ForeColor = Color.Red

                    End If
                Next
            End If

            If CheckBoxBlue.Checked AndAlso IsTimeMatch(currentTime, blueChangeTime) Then
                Label184.ForeColor = Color.Blue
                Label183.ForeColor = Color.Blue


                For Each screenForm As Form8 In form8Instances
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Blue
                        screenForm.Label23.ForeColor = Color.Blue

                    End If
                Next
            End If

            If CheckBoxYellow.Checked AndAlso IsTimeMatch(currentTime, yellowChangeTime) Then
                Label184.ForeColor = Color.Gold
                Label183.ForeColor = Color.Gold


                For Each screenForm As Form8 In form8Instances
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Gold
                        screenForm.Label23.ForeColor = Color.Gold
                    End If
                Next
            End If

            If CheckBoxGreen.Checked AndAlso IsTimeMatch(currentTime, greenChangeTime) Then
                Label184.ForeColor = Color.Green
                Label183.ForeColor = Color.Green


                For Each screenForm As Form8 In form8Instances
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Green
                        screenForm.Label23.ForeColor = Color.Green
                    End If
                Next
            End If

        Else
            ' ?? Sécurité si jamais le temps est déjà 0
            Timer15.Stop()
            running1 = False
            UpdateDisplay()
            PlayCustomSound()

            If CheckBoxAlarm1.Checked Then
                alarmeActive = True
                If Not isLoading Then Timer16.Start()
            End If
        End If

        ' ?? Synchronisation Form8
        SynchroniserForm8()
    End Sub

    ''' <summary>
    ''' Copies the current time to Label22 and Label23 of each live Form8, using the same hh:mm:ss
    ''' and tenths formats as UpdateDisplay so the screens match the operator view.
    ''' </summary>
    Private Sub SynchroniserForm8()
        For Each screenForm As Form8 In form8Instances
            If Not screenForm.IsDisposed Then
                screenForm.Label22.Text = currentTime.ToString("hh\:mm\:ss")
                screenForm.Label23.Text = (currentTime.Milliseconds \ 100).ToString()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Plays a saved sound path with My.Computer.Audio.Play, which returns at once and plays in the
    ''' background. A missing file gives the system exclamation instead, isLoading silences both,
    ''' and any exception is shown in a message box instead of escaping the caller.
    ''' </summary>
    Private Sub PlaySoundFromSetting(path As String)
        Try
            If File.Exists(path) Then
                If Not isLoading Then My.Computer.Audio.Play(path)
            Else
                If Not isLoading Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show("Erreur de lecture du son : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Starts or resumes the countdown from currentTime. Nothing happens when the time is already
    ''' zero.
    ''' </summary>
    Private Sub Button120_Click(sender As Object, e As EventArgs) Handles Button120.Click

        If currentTime.TotalMilliseconds > 0 Then
            ' dureeTotale takes the time left now and the stopwatch restarts, so after a pause by
            ' Button124 the clock resumes where it stopped. With 00:00:45 left, the tick computes
            ' 45 s minus the new elapsed time.
            dureeTotale = currentTime
            ElapsedStopwatch.Restart()
            ' Stopping Timer16 ends any flashing left from a previous run before the countdown
            ' restarts.
            Timer16.Stop()
            If Not isLoading Then Timer15.Start()
            running1 = True
            alarmesActives = True

            ' Picks the starting colour from the first ticked threshold the time is already at or
            ' below, checked in the order red, blue, green. Yellow is used otherwise, and
            ' CheckBoxYellow plays no part here. Example: red at 00:00:30, blue at 00:01:00 and
            ' 00:00:45 left gives blue.
            If CheckBoxRed.Checked AndAlso currentTime <= redChangeTime Then
                Label184.ForeColor = Color.Red
                Label183.ForeColor = Color.Red


                For Each screenForm As Form8 In form8Instances
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Red
                        screenForm.Label23.ForeColor = Color.Red
                    End If
                Next

            ElseIf CheckBoxBlue.Checked AndAlso currentTime <= blueChangeTime Then
                Label184.ForeColor = Color.Blue
                Label183.ForeColor = Color.Blue


                For Each screenForm As Form8 In form8Instances
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Blue
                        screenForm.Label23.ForeColor = Color.Blue
                    End If
                Next

            ElseIf CheckBoxGreen.Checked AndAlso currentTime <= greenChangeTime Then
                Label184.ForeColor = Color.Green
                Label183.ForeColor = Color.Green


                For Each screenForm As Form8 In form8Instances
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Green
                        screenForm.Label23.ForeColor = Color.Green
                    End If
                Next

            Else
                Label184.ForeColor = Color.Yellow
                Label183.ForeColor = Color.Yellow


                For Each screenForm As Form8 In form8Instances
                    If Not screenForm.IsDisposed Then
                        screenForm.Label22.ForeColor = Color.Yellow
                        screenForm.Label23.ForeColor = Color.Yellow
                    End If
                Next


            End If
        End If
    End Sub

    ''' <summary>
    ''' Two spans match when they are less than 50 ms apart. 00:00:29.960 matches 00:00:30;
    ''' 00:00:29.950 does not, being exactly 50 ms away.
    ''' </summary>
    Private Function IsTimeMatch(t1 As TimeSpan, t2 As TimeSpan) As Boolean
        Return Math.Abs(t1.TotalMilliseconds - t2.TotalMilliseconds) < 50
    End Function


    ''' <summary>
    ''' Stops alarmTimer and any running sound first, so a new sound replaces the previous one
    ''' instead of overlapping it.
    ''' </summary>
    Private Sub PlayCustomSound(Optional customPath As String = "")
        Try
            alarmTimer.Stop()
            If player IsNot Nothing Then player.Stop()

            ' An empty or non-existent path falls back to REP\beep2.wav under the application's
            ' startup folder. If that file is missing too, nothing plays and alarmTimer stays
            ' stopped.
            Dim soundPath As String = If(File.Exists(customPath), customPath, "")

            ' Par défaut si aucun fichier : beep système
            If soundPath = "" Then
                If Not isLoading Then
                    Dim defaultWav As String = Path.Combine(Application.StartupPath, "REP\beep2.wav")
                    If File.Exists(defaultWav) Then
                        player = New SoundPlayer(defaultWav)
                        player.Play()
                        alarmTimer.Start()
                    End If
                End If
            Else
                If Not isLoading Then
                    ' SoundPlayer.Play plays asynchronously, so the tick carries on while the
                    ' sound plays. alarmTimer is restarted with each sound.
                    player = New SoundPlayer(soundPath)
                    player.Play()
                    alarmTimer.Start()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Erreur de lecture du son : " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Pauses the countdown: Timer15 stops but currentTime is kept, so Button120 can resume from
    ''' it, and all digits return to white. Timer16 is not stopped here, so a flash already running
    ''' continues.
    ''' </summary>
    Private Sub Button124_Click(sender As Object, e As EventArgs) Handles Button124.Click
        Timer15.Stop()
        running1 = False
        Label184.ForeColor = Color.White
        Label183.ForeColor = Color.White

        For Each screenForm As Form8 In form8Instances

            If Not screenForm.IsDisposed Then
                screenForm.Label22.ForeColor = Color.White
                screenForm.Label23.ForeColor = Color.White
            End If
        Next

    End Sub

    ''' <summary>
    ''' Full reset: both timers stop, and the flash phase is cleared so the next flash starts on
    ''' yellow. The time goes back to targetTime as last set by Button73.
    ''' </summary>
    Private Sub Button123_Click(sender As Object, e As EventArgs) Handles Button123.Click
        Timer15.Stop()
        Timer16.Stop()
        running1 = False
        flashState1 = False
        Label184.ForeColor = Color.White
        Label183.ForeColor = Color.White

        currentTime = targetTime

        UpdateDisplay()


        ' Form8 labels are written from targetTime directly instead of through SynchroniserForm8.
        ' Both give the same text, since currentTime now equals targetTime.
        For Each screenForm As Form8 In form8Instances
            If Not screenForm.IsDisposed Then
                screenForm.Label22.ForeColor = Color.White
                screenForm.Label23.ForeColor = Color.White
                screenForm.Label22.Text = targetTime.ToString("hh\:mm\:ss")
                screenForm.Label23.Text = (targetTime.Milliseconds \ 100).ToString()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Alternates the digits between yellow and red on every tick, on this form and on each live
    ''' Form8. The interval of Timer16 sets the flash rate.
    ''' </summary>
    Private Sub Timer16_Tick(sender As Object, e As EventArgs) Handles Timer16.Tick
        flashState1 = Not flashState1

        If flashState1 Then
            Label184.ForeColor = Color.Yellow
            Label183.ForeColor = Color.Yellow
        Else
            Label184.ForeColor = Color.Red
            Label183.ForeColor = Color.Red
        End If

        For Each screenForm As Form8 In form8Instances
            If Not screenForm.IsDisposed Then
                If flashState1 Then
                    screenForm.Label22.ForeColor = Color.Yellow
                    screenForm.Label23.ForeColor = Color.Yellow
                Else
                    screenForm.Label22.ForeColor = Color.Red
                    screenForm.Label23.ForeColor = Color.Red
                End If
            End If
        Next
    End Sub

    ' ?? Choisir le son principal d’alarme (à la fin ou en fallback)
    Private Sub ButtonChooseAudio_Click(sender As Object, e As EventArgs)
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Fichiers WAV|*.wav"

        If ofd.ShowDialog() = DialogResult.OK Then
            audioPath = ofd.FileName
            My.Settings.AlarmSoundPath = audioPath
            My.Settings.Save()
            MessageBox.Show("Son d’alarme sauvegardé.")
        End If
    End Sub

    ' ?? Choisir un son pour l'alarme 4
    Private Sub ButtonChooseAudio4_Click(sender As Object, e As EventArgs) Handles ButtonChooseAudio4.Click
        ' Each sound picker saves the chosen path with My.Settings.Save, so it persists across
        ' runs. The tick handler reads the setting when the alarm fires, so a new choice applies
        ' without pressing Button73.
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Fichiers WAV|*.wav"

        If ofd.ShowDialog() = DialogResult.OK Then
            My.Settings.Alarm4SoundPath = ofd.FileName
            My.Settings.Save()
            MessageBox.Show("Son d’alarme 4 sauvegardé.")
        End If
    End Sub

    ' ?? Choisir un son pour l'alarme 1

    Private Sub ButtonChooseAudio1_Click(sender As Object, e As EventArgs) Handles ButtonChooseAudio1.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Fichiers WAV|*.wav"

        If ofd.ShowDialog() = DialogResult.OK Then
            My.Settings.Alarm1SoundPath = ofd.FileName
            My.Settings.Save()
            MessageBox.Show("Son d’alarme 1 sauvegardé.")
        End If
    End Sub

    ' ?? Choisir un son pour l'alarme 2
    Private Sub ButtonChooseAudio2_Click(sender As Object, e As EventArgs) Handles ButtonChooseAudio2.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Fichiers WAV|*.wav"

        If ofd.ShowDialog() = DialogResult.OK Then
            My.Settings.Alarm2SoundPath = ofd.FileName
            My.Settings.Save()
            MessageBox.Show("Son d’alarme 2 sauvegardé.")
        End If
    End Sub

    ' ?? Choisir un son pour l'alarme 3
    Private Sub ButtonChooseAudio3_Click(sender As Object, e As EventArgs) Handles ButtonChooseAudio3.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Fichiers WAV|*.wav"

        If ofd.ShowDialog() = DialogResult.OK Then
            My.Settings.Alarm3SoundPath = ofd.FileName
            My.Settings.Save()
            MessageBox.Show("Son d’alarme 3 sauvegardé.")
        End If
    End Sub

    ' ?? Choisir un son pour l'alarme de fin (fallback si rien n'est assigné)
    Private Sub ButtonChooseEndSound_Click(sender As Object, e As EventArgs) Handles ButtonChooseEndSound.Click
        ' The Using block disposes the dialog after the choice is saved. This is the path
        ' PlaySoundFromSetting plays when the countdown reaches zero.
        Using ofd As New OpenFileDialog()
            ofd.Filter = "Fichiers WAV (*.wav)|*.wav"
            ofd.Title = "Choisir un son pour l'alarme de fin"
            If ofd.ShowDialog() = DialogResult.OK Then
                My.MySettings.Default.AlarmEndSoundPath = ofd.FileName
                My.MySettings.Default.Save()
                MessageBox.Show("Son de fin sauvegardé.")
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Both panels are hidden first, so any tab other than TabPage1, TabPage2 or TabPage13 leaves
    ''' them hidden; TabPage17 takes that path explicitly.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim selectedTab As TabPage = TabControl1.SelectedTab

        ' Reset par défaut
        Panel2.Visible = False
        Panel4.Visible = False

        If selectedTab Is TabPage17 Then
            ' ?? Retour à l'accueil
            Panel2.Visible = False
            Panel4.Visible = False

        ElseIf selectedTab Is TabPage1 OrElse selectedTab Is TabPage2 OrElse selectedTab Is TabPage13 Then
            ' ?? Kumite, Kata ou Score
            Panel2.Visible = True
            Panel4.Visible = True
        End If

        ' On TabPage13, Panel4 is the inverse of the tab's Enabled flag, overriding the value set
        ' just above.
        If TabControl1.SelectedTab Is TabPage13 Then
            If TabPage13.Enabled = True Then
                Panel4.Visible = False
            Else
                Panel4.Visible = True
            End If
        End If
    End Sub

    Private Sub Panel23_Paint(sender As Object, e As PaintEventArgs) Handles Panel23.Paint

    End Sub

    ''' <summary>
    ''' Toggles the external screen. When any Form8 is listed, all are closed and the list is
    ''' emptied; otherwise one new Form8 is opened on a secondary monitor.
    ''' </summary>
    Private Sub ButtonOpenForm8_Click_1(sender As Object, e As EventArgs) Handles ButtonOpenForm8.Click
        If form8Instances.Count > 0 Then
            For Each screenForm As Form8 In form8Instances
                screenForm.Close()
            Next
            form8Instances.Clear()
        Else
            ' Ouvrir une seule instance de Form8
            Dim newScreenForm As New Form8()

            ' Only non-primary monitors are candidates. With none, the method returns before the
            ' image sync and label update at the end.
            Dim secondaryScreens = Screen.AllScreens.Where(Function(s) Not s.Primary).ToList()

            If secondaryScreens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                Return
            End If
            ' Listed only once there is a screen to show it on, so the next click opens it again.
            form8Instances.Add(newScreenForm)

            ' The loop covers at most three secondary screens but moves the same form each time,
            ' so the form ends on the last of them. With two secondary screens, it is shown on the
            ' second, titled with Écran 2.
            Dim screensToUse As Integer = Math.Min(3, secondaryScreens.Count)

            For i = 0 To screensToUse - 1
                If secondaryScreens Is Nothing Then Continue For
                newScreenForm.StartPosition = FormStartPosition.Manual
                newScreenForm.Location = secondaryScreens(i).Bounds.Location
                newScreenForm.Text = $"Form2 - Écran {i + 1}"
                ' Puis toujours appeler Show
                newScreenForm.Show()
                ' Border removal and maximising come after Show, so the window first appears at
                ' the chosen screen's origin and then fills that screen.
                newScreenForm.FormBorderStyle = FormBorderStyle.None
                newScreenForm.WindowState = FormWindowState.Maximized
            Next
        End If
        ' This sync and the label update run after either branch. After closing, the list is
        ' empty, so the loop does nothing.
        SyncImage2ToForm8()
        For Each screenForm As Form8 In form8Instances
            screenForm.UpdateLabel22(ButtonOpenForm8.Enabled)
        Next
    End Sub

End Class
