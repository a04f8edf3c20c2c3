' Handles kata scoring on a partial Kumite form. Judges' marks are entered directly or picked in a
' Form11 dialog, and each change is pushed to every window in Kata1Forms before the totals are
' recomputed through MiseAJourCouleurEtCalcul. EffectuerCalcul turns one group of marks into a
' total according to which mode button is green, and three of its four modes drop high and low
' marks. Two radio buttons show or hide the second mark group of each side, and two buttons zero
' one side's marks for all seven judges. Button56 and Button63 toggle winner windows on up to
' three secondary screens, fill them from the form's text boxes and record one result row through
' AjouterLigneKata2. Closing the form records its row, clears the execution-state request and
' releases the cursor clip.
Partial Public Class Kumite
    Inherits Form


    ''' <summary>
    ''' Computes the total from the first mark group, which is NumericUpDown20, 18, 16, 7, 9, 11 and
    ''' 13, the fields UpdateNumericUpDown fills for indices 0 to 6. The total goes to
    ''' NumericUpDown32 and Label153.
    ''' </summary>
    Private Sub EffectuerCalcul()
        Dim totalATRouge As Decimal = 0
        Dim totalTechRouge As Decimal = 0

        ' The judging mode is the first of these buttons painted green, tested in this order, so
        ' if several are green the first one wins. Color equality also compares whether the color
        ' is a named color, so a BackColor built with Color.FromArgb in the same shade does not
        ' match Color.Green. When no button matches, totalATRouge stays 0 and 0 is written out.
        If Button110.BackColor = Color.Green Then
            ' In this mode no mark is dropped. totalATRouge is the plain sum of three marks of the
            ' first set, and totalTechRouge is the sum of three marks of the second set.
            totalATRouge = NumericUpDown16.Value + NumericUpDown18.Value + NumericUpDown20.Value
            totalTechRouge = NumericUpDown19.Value + NumericUpDown17.Value + NumericUpDown15.Value
        ElseIf Button111.BackColor = Color.Green Then
            ' Uses five judges, indices 0 to 4. Subtracting Max and Min once each keeps the middle
            ' three: 7.0, 7.2, 7.4, 6.8 and 7.6 sum to 36.0, and removing 7.6 and 6.8 leaves 21.6.
            ' If two judges tie for the highest mark, only one of them is dropped, because Max is
            ' subtracted once.
            Dim notesATRouge() As Decimal = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value,
                                       NumericUpDown7.Value, NumericUpDown9.Value}
            Dim Max As Decimal = notesATRouge.Max()
            Dim Min As Decimal = notesATRouge.Min()
            totalATRouge = (notesATRouge.Sum() - Max - Min)
        ElseIf Button113.BackColor = Color.Green Then
            ' Uses all seven judges with the same single drop at each end, so five marks count. If
            ' all seven give 7.0, the result is 49.0 - 7.0 - 7.0 = 35.0.
            Dim notesATRouge() As Decimal = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value,
                                       NumericUpDown7.Value, NumericUpDown9.Value, NumericUpDown11.Value,
                                       NumericUpDown13.Value}
            Dim Max As Decimal = notesATRouge.Max()
            Dim Min As Decimal = notesATRouge.Min()
            totalATRouge = (notesATRouge.Sum() - Max - Min)
        ElseIf Button114.BackColor = Color.Green Then
            ' The marks are sorted ascending, so Skip and Take below act on rank, not on judge
            ' order.
            Dim sortedValues = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value,
                            NumericUpDown7.Value, NumericUpDown9.Value, NumericUpDown11.Value,
                            NumericUpDown13.Value}.OrderBy(Function(n) n).ToList()

            ' Skip(2).Take(3) keeps the 3rd to 5th marks, dropping two at each end unlike the
            ' branches above. For 6.5, 6.8, 7.0, 7.1, 7.2, 7.4 and 7.6 it gives 7.0 + 7.1 + 7.2 =
            ' 21.3.
            totalATRouge = sortedValues.Skip(2).Take(3).Sum()
        End If

        ' Setting Value outside NumericUpDown32's Minimum and Maximum throws
        ' ArgumentOutOfRangeException, so that range must hold every possible total, up to five
        ' summed marks in the Button113 mode.
        NumericUpDown32.Value = totalATRouge
        ' Decimal.ToString follows the current culture, so 21.6 may show as 21,6. Timer14_Tick
        ' overwrites this label from Label150 on its next tick.
        Label153.Text = totalATRouge.ToString()
    End Sub

    Private Sub NumericUpDown36_ValueChanged(sender As Object, e As EventArgs)

    End Sub



    ''' <summary>
    ''' CalculerResultat runs once before the value is pushed to Kata1Forms and again through
    ''' MiseAJourCouleurEtCalcul after it.
    ''' </summary>
    Private Sub NumericUpDown40_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown40.ValueChanged
        CalculerResultat()

        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            ' Every window in Kata1Forms receives the value through UpdateLabel59. With no windows
            ' the loop is skipped and only the recomputes run.
            targetForm.UpdateLabel59(NumericUpDown40.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub


    Private Sub Label150_TextChanged(sender As Object, e As EventArgs) Handles Label150.TextChanged

    End Sub

    Private Sub Label153_TextChanged(sender As Object, e As EventArgs) Handles Label153.TextChanged
    End Sub

    Private Sub Timer14_Tick(sender As Object, e As EventArgs) Handles Timer14.Tick
        ' Val reads only the leading number and treats only a period as the decimal separator, so
        ' "7,5" yields 7. The Double result is turned back into text. Because this runs on every
        ' tick, Label153 follows Label150 and Label38 follows Label125.
        Label153.Text = Val(Label150.Text)
        Label38.Text = Val(Label125.Text)
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

        ' RadioButton2 is cleared by hand, so the two buttons exclude each other even if they sit
        ' in different containers. That assignment raises RadioButton2_CheckedChanged, which does
        ' nothing while RadioButton2 is unchecked.
        If RadioButton1.Checked = True Then
            RadioButton2.Checked = False
            ' Hiding changes only Visible. The hidden fields keep their values, and
            ' EffectuerCalcul still reads NumericUpDown19, 17 and 15 for totalTechRouge.
            NumericUpDown19.Visible = False
            NumericUpDown17.Visible = False
            NumericUpDown15.Visible = False
            ' NumericUpDown19, 17, 15, 8, 10, 12 and 14 are the fields UpdateNumericUpDown fills
            ' for indices 7 to 13, the second mark group of the first side.
            NumericUpDown8.Visible = False
            NumericUpDown10.Visible = False
            NumericUpDown12.Visible = False
            NumericUpDown14.Visible = False

            ' These seven buttons open the picker for indices 7 to 13, so hiding them also hides
            ' the picker path to the hidden fields.
            Button54.Visible = False
            Button52.Visible = False
            Button50.Visible = False
            Button48.Visible = False
            Button45.Visible = False
            Button43.Visible = False
            Button41.Visible = False

            Label76.Visible = False
            Label73.Visible = False
            Label70.Visible = False
            Label67.Visible = False
            Label64.Visible = False
            Label61.Visible = False
            Label58.Visible = False

            ' NumericUpDown39, 34, 29, 27, 25, 23 and 21 are indices 21 to 27 in
            ' UpdateNumericUpDown, the second mark group of the other side.
            NumericUpDown39.Visible = False
            NumericUpDown34.Visible = False
            NumericUpDown29.Visible = False
            NumericUpDown27.Visible = False
            NumericUpDown25.Visible = False
            NumericUpDown23.Visible = False
            NumericUpDown21.Visible = False

            ' Buttons 70, 68, 66, 64, 61, 59 and 57 open the picker for indices 21 to 27.
            Button70.Visible = False
            Button68.Visible = False
            Button66.Visible = False
            Button64.Visible = False
            Button61.Visible = False
            Button59.Visible = False
            Button57.Visible = False

            Label104.Visible = False
            Label101.Visible = False
            Label98.Visible = False
            Label95.Visible = False
            Label92.Visible = False
            Label89.Visible = False
            Label86.Visible = False

            Label152.Visible = False
            Label158.Visible = False
            ' The hidden technical parts go back to their start value, so a result row does not
            ' record those of an earlier weighted bout.
            Label152.Text = "0"
            Label158.Text = "0"
            Label83.Visible = False
            Label53.Visible = False
            MiseAJourCouleurEtCalcul()
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

        ' Shows again the same controls that RadioButton1 hides. Label152 and Label158 are not
        ' given back their earlier text and keep "0" until something writes them.
        If RadioButton2.Checked = True Then
            RadioButton1.Checked = False
            NumericUpDown19.Visible = True
            NumericUpDown17.Visible = True
            NumericUpDown15.Visible = True
            NumericUpDown8.Visible = True
            NumericUpDown10.Visible = True
            NumericUpDown12.Visible = True
            NumericUpDown14.Visible = True

            Button54.Visible = True
            Button52.Visible = True
            Button50.Visible = True
            Button48.Visible = True
            Button45.Visible = True
            Button43.Visible = True
            Button41.Visible = True

            Label76.Visible = True
            Label73.Visible = True
            Label70.Visible = True
            Label67.Visible = True
            Label64.Visible = True
            Label61.Visible = True
            Label58.Visible = True

            NumericUpDown39.Visible = True
            NumericUpDown34.Visible = True
            NumericUpDown29.Visible = True
            NumericUpDown27.Visible = True
            NumericUpDown25.Visible = True
            NumericUpDown23.Visible = True
            NumericUpDown21.Visible = True

            Button70.Visible = True
            Button68.Visible = True
            Button66.Visible = True
            Button64.Visible = True
            Button61.Visible = True
            Button59.Visible = True
            Button57.Visible = True

            Label104.Visible = True
            Label101.Visible = True
            Label98.Visible = True
            Label95.Visible = True
            Label92.Visible = True
            Label89.Visible = True
            Label86.Visible = True

            Label152.Visible = True
            Label158.Visible = True
            Label83.Visible = True
            Label53.Visible = True
            MiseAJourCouleurEtCalcul()
        End If
    End Sub
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        ' Index 11 maps to NumericUpDown10 in UpdateNumericUpDown.
        OpenForm11(11)
    End Sub

    ''' <summary>
    ''' Each handler of this kind sends the new value to every window in Kata1Forms, then
    ''' recomputes. NumericUpDown19, 17, 15, 8, 10, 12 and 14 go to UpdateLabel37 down to
    ''' UpdateLabel31 in that order. These handlers also run when the picker or RemettreNotesAZero
    ''' sets Value, not only on direct entry.
    ''' </summary>
    Private Sub NumericUpDown19_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown19.ValueChanged

        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel37(NumericUpDown19.Value)
        Next


        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown17_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown17.ValueChanged
        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel36(NumericUpDown17.Value)
        Next


        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown15_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown15.ValueChanged
        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel35(NumericUpDown15.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown8_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown8.ValueChanged
        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel34(NumericUpDown8.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown10_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown10.ValueChanged
        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel33(NumericUpDown10.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown12_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown12.ValueChanged
        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel32(NumericUpDown12.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown14_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown14.ValueChanged
        ' Récupérer la valeur modifiée. Puis Envoyer les données à chaque instance de Form10
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel31(NumericUpDown14.Value)
        Next
        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown33_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown33.ValueChanged

    End Sub

    ''' <summary>
    ''' TextBox5, TextBox2 and TextBox1 are the texts Button56_Click sends to the red winner windows
    ''' through UpdateLabel4, UpdateLabel2 and UpdateLabel5.
    ''' </summary>
    Private Sub Button40_Click_1(sender As Object, e As EventArgs) Handles Button40.Click
        TextBox5.Text = ""
        TextBox2.Text = ""
        TextBox1.Text = ""

    End Sub


    ''' <summary>
    ''' Opens the picker modally for one mark index. ShowDialog blocks until the dialog closes, so a
    ''' ValueSelected raised while it is open reaches UpdateNumericUpDown before Dispose runs. A new
    ''' dialog is built on each call, so handlers never pile up on one instance.
    ''' </summary>
    Private Sub OpenForm11(index As Integer)
        Dim form11Instance As New Form11(index)
        AddHandler form11Instance.ValueSelected, AddressOf UpdateNumericUpDown
        form11Instance.ShowDialog()
        form11Instance.Dispose()
    End Sub

    ''' <summary>
    ''' Maps a picker index to its field. 0 to 6 are the group EffectuerCalcul reads, 7 to 13 and 21
    ''' to 27 are the groups RadioButton1 hides, and 14 to 20 are the remaining group. An index
    ''' outside 0 to 27 changes nothing. A new Value raises the field's ValueChanged handler where
    ''' one is wired, and a value outside the field's range throws.
    ''' </summary>
    Private Sub UpdateNumericUpDown(index As Integer, value As Decimal)
        Select Case index
            Case 0
                NumericUpDown20.Value = value
            Case 1
                NumericUpDown18.Value = value
            Case 2
                NumericUpDown16.Value = value
            Case 3
                NumericUpDown7.Value = value
            Case 4
                NumericUpDown9.Value = value
            Case 5
                NumericUpDown11.Value = value
            Case 6
                NumericUpDown13.Value = value
            Case 7
                NumericUpDown19.Value = value
            Case 8
                NumericUpDown17.Value = value
            Case 9
                NumericUpDown15.Value = value
            Case 10
                NumericUpDown8.Value = value
            Case 11
                NumericUpDown10.Value = value
            Case 12
                NumericUpDown12.Value = value
            Case 13
                NumericUpDown14.Value = value
            Case 14
                NumericUpDown40.Value = value
            Case 15
                NumericUpDown38.Value = value
            Case 16
                NumericUpDown30.Value = value
            Case 17
                NumericUpDown28.Value = value
            Case 18
                NumericUpDown26.Value = value
            Case 19
                NumericUpDown24.Value = value
            Case 20
                NumericUpDown22.Value = value
            Case 21
                NumericUpDown39.Value = value
            Case 22
                NumericUpDown34.Value = value
            Case 23
                NumericUpDown29.Value = value
            Case 24
                NumericUpDown27.Value = value
            Case 25
                NumericUpDown25.Value = value
            Case 26
                NumericUpDown23.Value = value
            Case 27
                NumericUpDown21.Value = value
        End Select
    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        ' Buttons 55, 53, 51, 49, 46, 44 and 42 open the picker for indices 0 to 6.
        OpenForm11(0)
    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        OpenForm11(1)
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        OpenForm11(2)
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        OpenForm11(3)
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        OpenForm11(4)
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        OpenForm11(5)
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        OpenForm11(6)
    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        OpenForm11(7)
    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        OpenForm11(8)
    End Sub

    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        OpenForm11(9)
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        OpenForm11(10)
    End Sub


    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        OpenForm11(12)
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        OpenForm11(13)
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        ' Button47 resets the "rouge" side and Button17 below resets the "bleu" side through the
        ' same routine.
        RemettreNotesAZero("rouge")
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        RemettreNotesAZero("bleu")
    End Sub

    ' Remet à zéro les notes d'un côté pour les sept juges.
    Private Sub RemettreNotesAZero(couleur As String)
        ' The judge keys run from "juge1" to "juge7". Each control set to 0 fires its ValueChanged
        ' handler, so windows are updated and totals recomputed once per changed control. Zero
        ' must lie within each control's range.
        For j As Integer = 1 To 7
            For Each nud In ObtenirNumericUpDownsPourReset("juge" & j, couleur)
                nud.Value = 0
            Next
        Next
    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        ' Buttons 71, 69, 67, 65, 62, 60 and 58 open the picker for indices 14 to 20.
        OpenForm11(14)
    End Sub

    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click
        OpenForm11(15)
    End Sub

    Private Sub Button67_Click(sender As Object, e As EventArgs) Handles Button67.Click
        OpenForm11(16)
    End Sub

    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        OpenForm11(17)
    End Sub

    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        OpenForm11(18)
    End Sub


    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        OpenForm11(19)
    End Sub

    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        OpenForm11(20)
    End Sub

    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click
        OpenForm11(21)
    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click
        OpenForm11(22)
    End Sub

    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click
        OpenForm11(23)
    End Sub

    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles Button64.Click
        OpenForm11(24)
    End Sub

    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        OpenForm11(25)
    End Sub


    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        OpenForm11(26)
    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        OpenForm11(27)
    End Sub

    ''' <summary>
    ''' NumericUpDown38, 30, 28, 26, 24 and 22 go to UpdateLabel58 down to UpdateLabel53. With
    ''' NumericUpDown40 at UpdateLabel59, indices 14 to 20 map to labels 59 down to 53.
    ''' </summary>
    Private Sub NumericUpDown38_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown38.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel58(NumericUpDown38.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown30_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown30.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel57(NumericUpDown30.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown28_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown28.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel56(NumericUpDown28.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown26_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown26.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel55(NumericUpDown26.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown24_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown24.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel54(NumericUpDown24.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown22_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown22.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel53(NumericUpDown22.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    ''' <summary>
    ''' NumericUpDown39, 34, 29, 27, 25, 23 and 21, which are indices 21 to 27, go to UpdateLabel50
    ''' down to UpdateLabel44.
    ''' </summary>
    Private Sub NumericUpDown39_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown39.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel50(NumericUpDown39.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown34_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown34.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel49(NumericUpDown34.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown29_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown29.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel48(NumericUpDown29.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown27_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown27.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel47(NumericUpDown27.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown25_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown25.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel46(NumericUpDown25.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown23_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown23.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel45(NumericUpDown23.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub NumericUpDown21_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown21.ValueChanged
        For Each targetForm In Kata1Forms
            targetForm.UpdateLabel44(NumericUpDown21.Value)
        Next

        MiseAJourCouleurEtCalcul()
    End Sub

    Private Sub TabPage11_Click(sender As Object, e As EventArgs) Handles TabPage11.Click

    End Sub


    Private Sub Button73_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        ' The button toggles. If red winner windows are open, it closes them all and empties the
        ' list; otherwise it opens new ones.
        If GagnantRougeForms.Count > 0 Then
            For Each formInstance As Form3 In GagnantRougeForms
                formInstance.Close()
            Next
            GagnantRougeForms.Clear()
        Else

            Dim allScreens = Screen.AllScreens
            ' Only non-primary screens are used, in the order Screen.AllScreens lists them.
            Dim SecondaryScreens = allScreens.Where(Function(s) Not s.Primary).ToList()

            If SecondaryScreens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                ' Leaving here also skips the label and image updates at the end of the method.
                Exit Sub
            End If

            ' Math.Min caps the windows at three. One secondary screen gives 0 To 0, so one window
            ' opens; five screens give 0 To 2, so three windows open.
            For i As Integer = 0 To Math.Min(2, SecondaryScreens.Count - 1)
                Dim targetScreen = SecondaryScreens(i)
                Dim newForm As New Form3()

                newForm.StartPosition = FormStartPosition.Manual
                ' A manual start position is needed for Location to be used. The window's top-left
                ' corner goes to the top-left of that screen's bounds.
                newForm.Location = targetScreen.Bounds.Location


                newForm.Show()
                ' Called with the first window only, so the bout is recorded once however many
                ' screens open. The red side's fields come first, then the blue side's.
                If i = 0 Then AjouterLigneKata2(Label29.Text, TextBox5.Text, Label150.Text, Label152.Text, Label153.Text, TextBox1.Text, TextBox13.Text, Label125.Text, Label158.Text, Label38.Text, TextBox7.Text, TextBox21.Text)
                ' Each window is kept in GagnantRougeForms so the next click can close it and the
                ' loops below can fill it.
                GagnantRougeForms.Add(newForm)

            Next

        End If

        ' This runs after both branches. After the closing branch the list is empty, so these
        ' loops do nothing, but SyncImageToForm10r is still called. The new windows get the red
        ' photo and the logo through SyncImageToForm3r, as Button63 does for blue.
        For Each targetForm In GagnantRougeForms
            targetForm.UpdateLabel4(TextBox5.Text)
        Next
        For Each targetForm In GagnantRougeForms
            targetForm.UpdateLabel2(TextBox2.Text)
        Next
        For Each targetForm In GagnantRougeForms
            targetForm.UpdateLabel5(TextBox1.Text)
        Next
        For Each targetForm In GagnantRougeForms
            ' TextBox21 feeds UpdateLabel6 for both the red and the blue windows.
            targetForm.UpdateLabel6(TextBox21.Text)
        Next

        SyncImageToForm3r()
        SyncImageToForm10r()
    End Sub

    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        ' Works the same way as Button56_Click, but for blue, with Form4 windows kept in
        ' GagnantBleuForms.
        If GagnantBleuForms.Count > 0 Then
            For Each formInstance As Form4 In GagnantBleuForms
                formInstance.Close()
            Next
            GagnantBleuForms.Clear()
        Else
            Dim allScreens = Screen.AllScreens
            Dim SecondaryScreens = allScreens.Where(Function(s) Not s.Primary).ToList()

            If SecondaryScreens.Count = 0 Then
                MessageBox.Show("Aucun écran secondaire détecté.")
                Exit Sub
            End If
            For i As Integer = 0 To Math.Min(2, SecondaryScreens.Count - 1)
                Dim targetScreen = SecondaryScreens(i)
                Dim newForm As New Form4()

                newForm.StartPosition = FormStartPosition.Manual
                newForm.Location = targetScreen.Bounds.Location

                newForm.Show()
                ' Here the blue side's fields come first, then the red side's, which is the
                ' reverse of the call in Button56_Click. As there, only the first window records.
                If i = 0 Then AjouterLigneKata2(Label29.Text, TextBox13.Text, Label125.Text, Label158.Text, Label38.Text, TextBox7.Text, TextBox5.Text, Label150.Text, Label152.Text, Label153.Text, TextBox1.Text, TextBox21.Text)
                GagnantBleuForms.Add(newForm)

            Next
            ' Unlike Button56_Click, the label and image updates sit inside the opening branch, so
            ' closing the windows runs no update. Here UpdateLabel2 takes TextBox12, where red
            ' uses TextBox2.
            For Each targetForm In GagnantBleuForms
                targetForm.UpdateLabel4(TextBox13.Text)
            Next
            For Each targetForm In GagnantBleuForms
                targetForm.UpdateLabel2(TextBox12.Text)
            Next
            For Each targetForm In GagnantBleuForms
                targetForm.UpdateLabel5(TextBox7.Text)
            Next
            For Each targetForm In GagnantBleuForms
                targetForm.UpdateLabel6(TextBox21.Text)
            Next
            ' Only one image sync runs for blue, while the red button calls both SyncImageToForm3r
            ' and SyncImageToForm10r.
            SyncImageToForm4b()
        End If
    End Sub

    Public Sub MiseAJourCouleurEtCalcul()
        ' The recoloring is skipped while Form10 is Nothing or disposed (an Is Nothing test does not
        ' create the default instance); the totals are recomputed in every case.
        If Form10 IsNot Nothing AndAlso Not Form10.IsDisposed Then
            Form10.MiseAJourCouleur()
        End If
        CalculerResultat()
    End Sub

    Private Sub Button74_Click_1(sender As Object, e As EventArgs) Handles Button74.Click
        ' The score colors are set on this form first. Then every window in form2Instances
        ' receives the button's Enabled state for both sides, which is True when the click comes
        ' from the user.
        PointageRouge.ForeColor = Color.Red
        PointageBleu.ForeColor = Color.Blue

        For Each formInstance In form2Instances
            formInstance.Updatepointagerouge(Button74.Enabled)
            formInstance.Updatepointagebleu(Button74.Enabled)
        Next

    End Sub

    Private Sub Kumite_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The row is recorded before the execution state and cursor clip are cleared.
        MettreAJourLigneKumite()
        ' Calling SetThreadExecutionState with ES_CONTINUOUS alone clears any earlier request on
        ' this thread to keep the system or display awake.
        SetThreadExecutionState(ES_CONTINUOUS)
        ' Assigning Nothing gives an empty Rectangle, which removes any confinement of the mouse
        ' pointer so it can move across the whole screen again.
        Cursor.Clip = Nothing
    End Sub
End Class
