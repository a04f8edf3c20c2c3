' Turns remote text commands into actions on the Kumite form: button clicks, check states, numeric
' values, per-judge flag displays, score notes, timers, alarms and pipe-separated result rows.
' TraiterMessage passes each message through every stage in order instead of stopping at the first
' match, so one string can act in several places; "reset_juge1", for example, clears judge 1's
' flags and then refreshes the two totals. Most matching uses a lowercased copy with any leading
' "kata-" removed. The "kumite-numericupdown", "set_numericUpDown" and "|" patterns read the raw
' message, so they are case-sensitive and keep the prefix.
Imports System.Media
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Imports System.Management
Imports System.Drawing
Imports Newtonsoft.Json

Partial Public Class Kumite
    Inherits Form

    ''' <summary>
    ''' Entry point for one remote command; it returns nothing, and unmatched text simply falls
    ''' through every stage without effect.
    ''' </summary>
    Public Sub TraiterMessage(message As String)
        ' Null, empty or blank messages are dropped before any stage runs.
        If String.IsNullOrWhiteSpace(message) Then Exit Sub

        ' Lowercasing makes every Select Case on commande case-insensitive; stripping "kata-" lets
        ' "kata-valider" act like "valider".
        Dim commande As String = message.ToLower()
        If commande.StartsWith("kata-") Then
            commande = commande.Substring(5)
        End If

        ' === Messages spécifiques ===
        If message.StartsWith("kumite-numericupdown5-") Then
            Dim val As Integer
            ' "kumite-numericupdown5-12" splits into {"kumite","numericupdown5","12"}, so index 2
            ' is 12; a minus sign would act as another separator, so only unsigned numbers parse.
            ' A value outside the control's Minimum..Maximum makes the assignment throw, and this
            ' stage has no Try.
            If Integer.TryParse(message.Split("-"c)(2), val) Then NumericUpDown5.Value = val
        ElseIf message.StartsWith("kumite-numericupdown6-") Then
            Dim val As Integer
            If Integer.TryParse(message.Split("-"c)(2), val) Then NumericUpDown6.Value = val
        End If

        ' === Switch principal ===
        Select Case commande
            Case "kumite-button35"
                If Button35 IsNot Nothing Then Button35.PerformClick()
            Case "kumite-button18"
                Button18.PerformClick()
                ' The clock restarts only when the timer was stopped, so a repeated start message
                ' keeps the running time.
                If Not timerMain.Enabled Then horlogeMain.Restart()
                timerMain.Start()
            Case "kumite-button19"
                Button19.PerformClick()
                timerMain.Stop()
            Case "kumite-button33"
                Button33.PerformClick()
                timerMain.Stop()

            Case "kumite-button5" : Button5.PerformClick()
            Case "kumite-button6" : Button6.PerformClick()
            Case "kumite-button7" : Button7.PerformClick()
            Case "kumite-button15" : Button15.PerformClick()
            Case "kumite-button30" : Button30.PerformClick()
            Case "kumite-button36" : Button36.PerformClick()
            Case "kumite-button10" : Button10.PerformClick()
            Case "kumite-button9" : Button9.PerformClick()
            Case "kumite-button8" : Button8.PerformClick()
            ' The message name and the control differ here: "kumite-button48" clicks Button39.
            Case "kumite-button48" : Button39.PerformClick()
            Case "kumite-button38" : Button38.PerformClick()
            Case "kumite-button37" : Button37.PerformClick()
            Case "kumite-checkbox1-1" : CheckBox1.Checked = True
            Case "kumite-checkbox1-0" : CheckBox1.Checked = False
            Case "kumite-checkbox2-1" : CheckBox2.Checked = True
            Case "kumite-checkbox2-0" : CheckBox2.Checked = False
            Case "kumite-checkbox3-1" : CheckBox3.Checked = True
            Case "kumite-checkbox3-0" : CheckBox3.Checked = False
            Case "kumite-checkbox4-1" : CheckBox4.Checked = True
            Case "kumite-checkbox4-0" : CheckBox4.Checked = False
            Case "kumite-checkbox5-1" : CheckBox5.Checked = True
            Case "kumite-checkbox5-0" : CheckBox5.Checked = False
            Case "kumite-checkbox10-1" : CheckBox10.Checked = True
            Case "kumite-checkbox10-0" : CheckBox10.Checked = False
            Case "kumite-checkbox9-1" : CheckBox9.Checked = True
            Case "kumite-checkbox9-0" : CheckBox9.Checked = False
            Case "kumite-checkbox8-1" : CheckBox8.Checked = True
            Case "kumite-checkbox8-0" : CheckBox8.Checked = False
            Case "kumite-checkbox7-1" : CheckBox7.Checked = True
            Case "kumite-checkbox7-0" : CheckBox7.Checked = False
            Case "kumite-checkbox6-1" : CheckBox6.Checked = True
            Case "kumite-checkbox6-0" : CheckBox6.Checked = False
            Case "kumite-senshu-rouge-1" : CheckBox11.Checked = True
            Case "kumite-senshu-rouge-0" : CheckBox11.Checked = False
            Case "kumite-senshu-bleu-1" : CheckBox12.Checked = True
            Case "kumite-senshu-bleu-0" : CheckBox12.Checked = False
            Case "kumite-resetscores"
                MiseaZeroPointageRouge.PerformClick()
                Button31.PerformClick()
            Case "kumite-button32"
                Button32.PerformClick()

                'JUGE

        End Select

        ' === Messages principaux ===
        Select Case commande

            ' The text is set after PerformClick, so it overrides whatever the click handler wrote
            ' to the button.
            Case "rouge_juge1" : Button87.PerformClick() : Button87.Text = "Drapeau"
            Case "bleu_juge1" : Button94.PerformClick() : Button94.Text = "Drapeau"
            ' Restores both flag buttons to their idle text and colours and zeroes this judge's
            ' two counters; the other reset cases repeat this for judges 2 to 7.
            Case "reset_juge1"
                Button87.Text = "Rouge"
                Button87.BackColor = Color.LightGray
                Button87.ForeColor = Color.Black
                Button94.Text = "Bleu"
                Button94.BackColor = Color.LightGray
                Button94.ForeColor = Color.Black
                Label134.Text = "0"
                Label135.Text = "0"

            Case "rouge_juge2" : Button88.PerformClick() : Button88.Text = "Drapeau"
            Case "bleu_juge2" : Button95.PerformClick() : Button95.Text = "Drapeau"
            Case "reset_juge2"
                Button88.Text = "Rouge"
                Button88.BackColor = Color.LightGray
                Button88.ForeColor = Color.Black
                Button95.Text = "Bleu"
                Button95.BackColor = Color.LightGray
                Button95.ForeColor = Color.Black
                Label136.Text = "0"
                Label137.Text = "0"

            Case "rouge_juge3" : Button89.PerformClick() : Button89.Text = "Drapeau"
            Case "bleu_juge3" : Button96.PerformClick() : Button96.Text = "Drapeau"
            Case "reset_juge3"
                Button89.Text = "Rouge"
                Button89.BackColor = Color.LightGray
                Button89.ForeColor = Color.Black
                Button96.Text = "Bleu"
                Button96.BackColor = Color.LightGray
                Button96.ForeColor = Color.Black
                Label138.Text = "0"
                Label139.Text = "0"

            Case "rouge_juge4" : Button90.PerformClick() : Button90.Text = "Drapeau"
            Case "bleu_juge4" : Button97.PerformClick() : Button97.Text = "Drapeau"
            Case "reset_juge4"
                Button90.Text = "Rouge"
                Button90.BackColor = Color.LightGray
                Button90.ForeColor = Color.Black
                Button97.Text = "Bleu"
                Button97.BackColor = Color.LightGray
                Button97.ForeColor = Color.Black
                Label140.Text = "0"
                Label141.Text = "0"

            Case "rouge_juge5" : Button91.PerformClick() : Button91.Text = "Drapeau"
            Case "bleu_juge5" : Button98.PerformClick() : Button98.Text = "Drapeau"
            Case "reset_juge5"
                Button91.Text = "Rouge"
                Button91.BackColor = Color.LightGray
                Button91.ForeColor = Color.Black
                Button98.Text = "Bleu"
                Button98.BackColor = Color.LightGray
                Button98.ForeColor = Color.Black
                Label142.Text = "0"
                Label143.Text = "0"

            Case "rouge_juge6" : Button92.PerformClick() : Button92.Text = "Drapeau"
            Case "bleu_juge6" : Button99.PerformClick() : Button99.Text = "Drapeau"
            Case "reset_juge6"
                Button92.Text = "Rouge"
                Button92.BackColor = Color.LightGray
                Button92.ForeColor = Color.Black
                Button99.Text = "Bleu"
                Button99.BackColor = Color.LightGray
                Button99.ForeColor = Color.Black
                Label144.Text = "0"
                Label145.Text = "0"

            Case "rouge_juge7" : Button93.PerformClick() : Button93.Text = "Drapeau"
            Case "bleu_juge7" : Button100.PerformClick() : Button100.Text = "Drapeau"
            Case "reset_juge7"
                Button93.Text = "Rouge"
                Button93.BackColor = Color.LightGray
                Button93.ForeColor = Color.Black
                Button100.Text = "Bleu"
                Button100.BackColor = Color.LightGray
                Button100.ForeColor = Color.Black
                Label146.Text = "0"
                Label147.Text = "0"
        End Select
        ' In a single-line If, both calls after Then are conditional; the prefix test also fires
        ' for a reset_juge number with no case above.
        If commande.StartsWith("reset_juge") Then UpdateLabel132() : UpdateLabel133()

        ' === 🔹 TRAITEMENTS SUPPLÉMENTAIRES ===

        ' 📌 Traitement des messages "note"
        If commande.StartsWith("note-") Then
            ' Expected form "note-<judge>-<category>-<index>-<value>"; a negative value adds a
            ' separator, so the count is no longer 5 and the message is ignored.
            Dim parts = commande.Split("-"c)
            If parts.Length = 5 Then
                Dim juge = "juge" & parts(1)
                Dim categorie = parts(2)
                Dim categorieNum = parts(3)
                ' Dots become commas before Decimal.TryParse, which reads the text with the
                ' current culture.
                Dim valeurStr = parts(4).Replace(".", ",")

                Dim valeurDecimal As Decimal
                If Decimal.TryParse(valeurStr, valeurDecimal) Then
                    Try
                        Dim numericUpDown = ObtenirNumericUpDown(categorieNum, juge, categorie)
                        ' The value is clamped to the control's range: with Maximum 10,
                        ' "note-2-technique-3-12" stores 10, and Nothing from the lookup skips the
                        ' update.
                        If numericUpDown IsNot Nothing Then numericUpDown.Value = Math.Max(numericUpDown.Minimum, Math.Min(valeurDecimal, numericUpDown.Maximum))
                    Catch ex As Exception
                        MessageBox.Show("Erreur : " & ex.Message)
                    End Try
                End If
            End If

        ElseIf commande.StartsWith("reset-") Then
            ' Expected form "reset-<judge>-<category>"; "reset_judge" names use an underscore and
            ' never reach this branch.
            Dim parts = commande.Split("-"c)
            If parts.Length = 3 Then
                Dim juge = "juge" & parts(1)
                Dim categorie = parts(2)
                For Each numeric In ObtenirNumericUpDownsPourReset(juge, categorie)
                    ' Zero is written directly, so each returned control must allow 0 within its
                    ' Minimum..Maximum.
                    numeric.Value = 0
                Next
            End If

        Else
            ' These checks run only when the command is neither a note nor a reset.
            If commande = "starttimer" Then
                If Button120 IsNot Nothing Then Button120.PerformClick()
            ElseIf commande = "pausetimer" Then
                If Button124 IsNot Nothing Then Button124.PerformClick()
            ElseIf commande = "resettime" Then
                If Button123 IsNot Nothing Then Button123.PerformClick()
            ElseIf commande = "valider" Then
                If Button73 IsNot Nothing Then Button73.PerformClick()
            ElseIf commande = "button73" Then
                If Button73 IsNot Nothing Then Button73.PerformClick()
            End If

            ' 📌 Mise à jour des valeurs des numericUpDowns spécifiques (71, 70, 72)
            If message.StartsWith("set_numericUpDown71:") Then
                ' "set_numericUpDown71:8" gives 8 after the colon; this test uses the raw message,
                ' so the casing must match exactly.
                Dim val As Integer
                If Integer.TryParse(message.Split(":"c)(1), val) Then NumericUpDown71.Value = val
            ElseIf message.StartsWith("set_numericUpDown70:") Then
                Dim val As Integer
                If Integer.TryParse(message.Split(":"c)(1), val) Then NumericUpDown70.Value = val
            ElseIf message.StartsWith("set_numericUpDown72:") Then
                Dim val As Integer
                If Integer.TryParse(message.Split(":"c)(1), val) Then NumericUpDown72.Value = val
            End If

            ' 📌 Gestion des CheckBoxes dynamiques (checkbox<numéro>=true/false)
            If commande.StartsWith("checkbox") Then
                ' "checkbox12=true" splits into {"checkbox12","true"}; any other right-hand text
                ' unchecks the box.
                Dim parts = commande.Split("="c)
                If parts.Length = 2 Then
                    ' For "checkbox_couleurrouge=true" the remainder "_couleurrouge" fails
                    ' TryParse, so colour messages skip this block and are handled below.
                    Dim indexStr = parts(0).Substring("checkbox".Length)
                    Dim numero As Integer
                    If Integer.TryParse(indexStr, numero) Then
                        Dim estChecked = parts(1).Trim() = "true"
                        Dim chkName = "CheckBox" & numero.ToString()
                        ' The search includes nested containers, and the first match is used when
                        ' several controls share the name.
                        Dim foundControls = Me.Controls.Find(chkName, True)

                        If foundControls IsNot Nothing AndAlso foundControls.FirstOrDefault() IsNot Nothing Then
                            Dim ctrl = foundControls.FirstOrDefault()
                            ' A matching control that is not a CheckBox is left untouched.
                            If TypeOf ctrl Is CheckBox Then DirectCast(ctrl, CheckBox).Checked = estChecked
                        End If
                    End If
                End If
            End If

            ' 📌 Gestion des CheckBoxes de couleur
            If commande.StartsWith("checkbox_couleur") Then
                Dim parts = commande.Split("="c)
                If parts.Length = 2 Then
                    ' Unlike the numbered checkbox case, the value is not trimmed, so "true " with
                    ' a trailing space unchecks.
                    Dim estChecked = parts(1) = "true"
                    Select Case parts(0)
                        Case "checkbox_couleurrouge" : If CheckBoxRed IsNot Nothing Then CheckBoxRed.Checked = estChecked
                        Case "checkbox_couleurbleu" : If CheckBoxBlue IsNot Nothing Then CheckBoxBlue.Checked = estChecked
                        Case "checkbox_couleurjaune" : If CheckBoxYellow IsNot Nothing Then CheckBoxYellow.Checked = estChecked
                        Case "checkbox_couleurvert" : If CheckBoxGreen IsNot Nothing Then CheckBoxGreen.Checked = estChecked
                    End Select
                End If

            ' 📌 Mise à jour des NumericUpDowns des couleurs
            ElseIf commande.StartsWith("couleur") Then
                ' "couleurrouge_minute=30" sets NudRedM to 30; non-numeric values and unknown keys
                ' are ignored.
                Dim parts = commande.Split("="c)
                If parts.Length = 2 Then
                    Dim valeur As Integer
                    If Integer.TryParse(parts(1), valeur) Then
                        Select Case parts(0)
                            Case "couleurrouge_heure" : NudRedH.Value = valeur
                            Case "couleurrouge_minute" : NudRedM.Value = valeur
                            Case "couleurrouge_seconde" : NudRedS.Value = valeur
                            Case "couleurbleu_heure" : NudBlueH.Value = valeur
                            Case "couleurbleu_minute" : NudBlueM.Value = valeur
                            Case "couleurbleu_seconde" : NudBlueS.Value = valeur
                            Case "couleurjaune_heure" : NudYellowH.Value = valeur
                            Case "couleurjaune_minute" : NudYellowM.Value = valeur
                            Case "couleurjaune_seconde" : NudYellowS.Value = valeur
                            Case "couleurvert_heure" : NudGreenH.Value = valeur
                            Case "couleurvert_minute" : NudGreenM.Value = valeur
                            Case "couleurvert_seconde" : NudGreenS.Value = valeur
                        End Select
                    End If
                End If

            ElseIf commande = "click_button125" Then
                ' The handler is called directly with Button125 as sender and empty event
                ' arguments rather than through PerformClick.
                If Button125 IsNot Nothing Then Button125_Click(Button125, EventArgs.Empty)
            End If

            ' 📌 Gestion des alarmes
            If commande.StartsWith("checkbox_alarme") Then
                ' This If starts a new chain, so alarm messages are checked even after a checkbox
                ' or colour message matched above.
                Dim parts = commande.Split("="c)
                If parts.Length = 2 Then
                    Dim estChecked = parts(1) = "true"
                    Select Case parts(0)
                        Case "checkbox_alarme1" : CheckBoxAlarm1.Checked = estChecked
                        Case "checkbox_alarme2" : CheckBoxAlarm2.Checked = estChecked
                        Case "checkbox_alarme3" : CheckBoxAlarm3.Checked = estChecked
                        Case "checkbox_alarme4" : CheckBoxAlarm4.Checked = estChecked
                    End Select
                End If

            ElseIf commande.StartsWith("alarme") AndAlso Not commande.StartsWith("alarmefin") Then
                ' "alarmefin" messages are excluded here so they reach the exact comparisons
                ' below; alarm 4 maps to NumericUpDown73 to 75.
                Dim parts = commande.Split("="c)
                If parts.Length = 2 Then
                    Dim valeur As Integer
                    If Integer.TryParse(parts(1), valeur) Then
                        Select Case parts(0)
                            Case "alarme1_heure" : Alarm1HourUpDown.Value = valeur
                            Case "alarme1_minute" : Alarm1MinuteUpDown.Value = valeur
                            Case "alarme1_seconde" : Alarm1SecondUpDown.Value = valeur
                            Case "alarme2_heure" : Alarm2HourUpDown.Value = valeur
                            Case "alarme2_minute" : Alarm2MinuteUpDown.Value = valeur
                            Case "alarme2_seconde" : Alarm2SecondUpDown.Value = valeur
                            Case "alarme3_heure" : Alarm3HourUpDown.Value = valeur
                            Case "alarme3_minute" : Alarm3MinuteUpDown.Value = valeur
                            Case "alarme3_seconde" : Alarm3SecondUpDown.Value = valeur
                            Case "alarme4_heure" : NumericUpDown73.Value = valeur
                            Case "alarme4_minute" : NumericUpDown74.Value = valeur
                            Case "alarme4_seconde" : NumericUpDown75.Value = valeur
                        End Select
                    End If
                End If

            ElseIf commande = "alarmefin=true" Then
                CheckBox15.Checked = True
            ElseIf commande = "alarmefin=false" Then
                CheckBox15.Checked = False
            End If

            ' 🔹 Message de données globales
            Try
                ' Rows use the raw message split on "|"; the first field names the row type and is
                ' compared in upper case.
                Dim parts = message.Split("|"c)
                ' Commands without a "|" leave the sub here, since this is the last stage.
                If parts.Length < 2 Then Return '  évite les erreurs avec les messages trop courts

                Select Case parts(0).ToUpper()
                    Case "KUMITE"
                        ' KUMITE needs the type plus 16 fields, so 17 parts; any other count is
                        ' only logged to the console.
                        If parts.Length = 17 Then
                            AjouterLigneKumite(parts(1), parts(2), parts(3), parts(4), parts(5), parts(6), parts(7), parts(8), parts(9), parts(10), parts(11), parts(12), parts(13), parts(14), parts(15), parts(16))
                        Else
                            Console.WriteLine("⚠️ Mauvais format KUMITE : " & message)
                        End If

                    Case "KATA"
                        ' KATA needs 9 parts and KATA2 13; a wrong count is dropped silently.
                        If parts.Length = 9 Then AjouterLigneKata(parts(1), parts(2), parts(3), parts(4), parts(5), parts(6), parts(7), parts(8))

                    Case "KATA2"
                        If parts.Length = 13 Then AjouterLigneKata2(parts(1), parts(2), parts(3), parts(4), parts(5), parts(6), parts(7), parts(8), parts(9), parts(10), parts(11), parts(12))

                    Case Else
                        Console.WriteLine("⚠️ Type de message inconnu : " & parts(0))
                End Select

            Catch ex As Exception
                ' Any exception from the row handlers is shown to the user instead of propagating
                ' to the caller.
                MessageBox.Show("Erreur dans TraiterMessage : " & ex.Message)
            End Try
        End If
    End Sub
End Class
