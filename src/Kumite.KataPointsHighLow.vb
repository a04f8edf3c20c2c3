' Turns the judges' marks entered in numeric fields into highest and lowest values for two sides,
' then shows them on this form and on every Form10 in Kata1Forms. Each extreme routine reads a
' fixed group of five or seven input fields, sorts them, and writes the top or bottom one or two
' values into other numeric fields. Calculf10 never computes extremes itself: it copies whatever
' those routines last wrote into labels here and into each Form10's Label9 and Label67, and calls
' display methods on those forms. A change to any of the judge input fields goes through
' NumericUpDowns_ValueChanged.
Partial Public Class Kumite
    Inherits Form

    ''' <summary>
    ''' All shown values come from fields already set by the sums below and by the extreme routines
    ''' further down. If an extreme routine has not run since the inputs changed, the labels and
    ''' forms show its previous result. Decimal.ToString uses the current culture, so the separator
    ''' in a label can be a comma rather than a point.
    ''' </summary>
    Private Sub Calculf10()
        If RadioButton2.Checked Then
            ' The sums are written first, so Label153, Label38 and each form's Label9 and Label67
            ' below copy the current ones. Example: NumericUpDown59 = 8.2 and NumericUpDown60 =
            ' 7.6 give NumericUpDown69 = 15.8. Setting Value outside the control's
            ' Minimum..Maximum throws ArgumentOutOfRangeException, so Maximum must hold the largest
            ' possible pair sum.
            NumericUpDown69.Value = NumericUpDown59.Value + NumericUpDown60.Value
            NumericUpDown68.Value = NumericUpDown65.Value + NumericUpDown66.Value
        End If
        ' The panel buttons are tested in this order, and only the first green one is handled.
        ' Button110 leads to the Juge3 display calls and Button111 to Juge5. Button113 and
        ' Button114 both lead to Juge7: Button113 mirrors one high and one low per mark, Button114
        ' two of each. If no button is green, only the sum step above runs.
        If Button110.BackColor = Color.Green Then
            ' RadioButton1 mirrors only NumericUpDown32, NumericUpDown35 and the AT extremes.
            ' RadioButton2 adds the two parts of each sum, the Tech extremes and the Juge…tech
            ' calls. With neither checked, this branch shows and mirrors nothing.
            If RadioButton1.Checked Then
                ' With RadioButton1 the total and its part label show the same number. If
                ' NumericUpDown32 is 7.4, both Label153 and Label150 read 7.4, and the detail
                ' labels are hidden just below.
                Label153.Text = NumericUpDown32.Value.ToString()
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()
                ' Only the Button110 branch switches these six labels. The other branches leave
                ' them as Button110 or the designer last set them.
                Label54.Visible = False
                Label150.Visible = False
                Label84.Visible = False
                Label125.Visible = False
                Label152.Visible = False
                Label158.Visible = False
                ' With an empty Kata1Forms nothing is mirrored, and only this form's labels
                ' change. Label9 and Label67 are assigned after the display calls, so they end up
                ' holding these values.
                For Each frm As Form10 In Kata1Forms
                    frm.Juge3b()
                    frm.Juge3R()
                    frm.Label9.Text = NumericUpDown32.Value.ToString()
                    frm.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked Then
                ' The total label gets the sum and the two detail labels get its parts. For
                ' example, 7.0 and 6.5 show as 13.5, 7.0 and 6.5.
                Label153.Text = NumericUpDown69.Value.ToString()
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()
                ' Each form gets the tech display calls as well as the base pair, and its totals
                ' come from the sum fields rather than NumericUpDown32 and NumericUpDown35.
                For Each frm As Form10 In Kata1Forms
                    frm.Juge3b()
                    frm.Juge3R()
                    frm.Juge3techB()
                    frm.Juge3techR()
                    frm.Label9.Text = NumericUpDown69.Value.ToString()
                    frm.Label67.Text = NumericUpDown68.Value.ToString()
                Next
                ' The labels are made visible only after every form is updated, so the detail
                ' values on this form appear in one step.
                Label54.Visible = True
                Label150.Visible = True
                Label84.Visible = True
                Label125.Visible = True
                Label152.Visible = True
                Label158.Visible = True
            End If
        ElseIf Button111.BackColor = Color.Green Then
            ' Besides the totals, this branch shows one extreme per side. NumericUpDown33 and
            ' NumericUpDown41 are the highest and lowest of the NumericUpDown7 group, and
            ' NumericUpDown49 and NumericUpDown50 are those of the NumericUpDown40 group, as
            ' written by the ATmaximum1 and ATMinimum1 routines.
            If RadioButton1.Checked Then
                Label153.Text = NumericUpDown32.Value.ToString()
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                For Each frm As Form10 In Kata1Forms
                    frm.Juge5B()
                    frm.Juge5R()
                    ' Every colour call in the Button111 and Button113 branches gets 1, and every
                    ' one in Button114 gets 2. This matches the one or two highs and lows per mark
                    ' shown here.
                    frm.MettreAJourCouleurs5(1)
                    frm.MettreAJourCouleurs5B(1)
                    frm.Label9.Text = NumericUpDown32.Value.ToString()
                    frm.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked Then
                ' RadioButton2 adds the tech extremes. NumericUpDown42 and NumericUpDown43
                ' (NumericUpDown19 group) go to high3 and low3, and NumericUpDown53 and
                ' NumericUpDown54 (NumericUpDown39 group) go to Label164 and Label171.
                Label153.Text = NumericUpDown69.Value.ToString()
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()
                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()
                ' The tech display calls and the T-suffixed colour calls run only in this
                ' RadioButton2 path. The RadioButton1 path calls only the base pair.
                For Each frm As Form10 In Kata1Forms
                    frm.Juge5B()
                    frm.Juge5R()
                    frm.Juge5techB()
                    frm.Juge5techR()
                    frm.MettreAJourCouleurs5(1)
                    frm.MettreAJourCouleurs5T(1)
                    frm.MettreAJourCouleurs5B(1)
                    frm.MettreAJourCouleurs5TB(1)
                    frm.Label9.Text = NumericUpDown69.Value.ToString()
                    frm.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If
        ElseIf Button113.BackColor = Color.Green Then
            ' The labels match the Button111 branch, but the forms get the Juge7 single-extreme
            ' calls. The extremes shown are whatever the seven-input or five-input routines last
            ' wrote, since both write to the same fields.
            If RadioButton1.Checked Then
                Label153.Text = NumericUpDown32.Value.ToString()
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()
                For Each frm As Form10 In Kata1Forms
                    frm.Juge7B1()
                    frm.Juge7R1()
                    frm.MettreAJourCouleurs71(1)
                    frm.MettreAJourCouleurs7B1(1)
                    frm.Label9.Text = NumericUpDown32.Value.ToString()
                    frm.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked Then
                Label153.Text = NumericUpDown69.Value.ToString()
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()
                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                ' Here the base and tech calls alternate per side (B, techB, R, techR), while the
                ' Button111 branch calls both base methods before both tech ones.
                For Each frm As Form10 In Kata1Forms
                    frm.Juge7B1()
                    frm.Juge7techB1()
                    frm.Juge7R1()
                    frm.Juge7techR1()
                    frm.MettreAJourCouleurs71(1)
                    frm.MettreAJourCouleurs7T1(1)
                    frm.MettreAJourCouleurs7B1(1)
                    frm.MettreAJourCouleurs7TB1(1)
                    frm.Label9.Text = NumericUpDown69.Value.ToString()
                    frm.Label67.Text = NumericUpDown68.Value.ToString()

                Next
            End If

        ElseIf Button114.BackColor = Color.Green Then
            ' Button114 also shows the second-ranked values. NumericUpDown46 and NumericUpDown47
            ' are the second-highest and second-lowest of the NumericUpDown7 group, and
            ' NumericUpDown51 and NumericUpDown52 are those of the NumericUpDown40 group.
            If RadioButton1.Checked Then
                Label153.Text = NumericUpDown32.Value.ToString()
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                high2.Text = NumericUpDown46.Value.ToString()
                low2.Text = NumericUpDown47.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()
                Label167.Text = NumericUpDown51.Value.ToString()
                Label178.Text = NumericUpDown52.Value.ToString()
                For Each frm As Form10 In Kata1Forms
                    frm.Juge7B2()
                    frm.Juge7R2()
                    frm.MettreAJourCouleurs7(2)
                    frm.MettreAJourCouleurs7B(2)
                    frm.Label9.Text = NumericUpDown32.Value.ToString()
                    frm.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked Then
                ' In addition, the tech second-ranked values go to high4 and low4
                ' (NumericUpDown44, NumericUpDown45) and to Label165 and Label170
                ' (NumericUpDown55, NumericUpDown56). Each side then has four tech and four AT
                ' extremes on screen.
                Label153.Text = NumericUpDown69.Value.ToString()
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                high2.Text = NumericUpDown46.Value.ToString()
                low2.Text = NumericUpDown47.Value.ToString()
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()
                high4.Text = NumericUpDown44.Value.ToString()
                low4.Text = NumericUpDown45.Value.ToString()
                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()
                Label165.Text = NumericUpDown55.Value.ToString()
                Label170.Text = NumericUpDown56.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()
                Label167.Text = NumericUpDown51.Value.ToString()
                Label178.Text = NumericUpDown52.Value.ToString()
                For Each frm As Form10 In Kata1Forms
                    frm.Juge7B2()
                    frm.Juge7techB2()
                    frm.Juge7R2()
                    frm.Juge7techR2()
                    frm.MettreAJourCouleurs7(2)
                    frm.MettreAJourCouleurs7T(2)
                    frm.MettreAJourCouleurs7B(2)
                    frm.MettreAJourCouleurs7TB(2)
                    frm.Label9.Text = NumericUpDown69.Value.ToString()
                    frm.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the smallest of the five NumericUpDown40 group marks into NumericUpDown50. For
    ''' example, 7.2, 6.8, 7.5, 6.8 and 7.0 sort to 6.8, 6.8, 7.0, 7.2, 7.5, giving 6.8. A tie just
    ''' yields that shared value.
    ''' </summary>
    Sub ATMinimum1Bleu5()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown40.Value,
        NumericUpDown38.Value,
        NumericUpDown30.Value,
        NumericUpDown28.Value,
        NumericUpDown26.Value
    }

        ' List.Sort on Decimal sorts ascending, so index 0 is the minimum.
        notes.Sort()
        ' The list is built with five entries here, so Count is always 5 and this branch is always
        ' taken.
        If notes.Count >= 2 Then
            ' Setting Value outside the target's Minimum..Maximum throws
            ' ArgumentOutOfRangeException, so NumericUpDown50's range must cover every possible
            ' input mark.
            NumericUpDown50.Value = notes(0)
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same as the routine above, for the NumericUpDown7 group of five, writing its minimum into
    ''' NumericUpDown41, which Calculf10 shows as low1.
    ''' </summary>
    Sub ATMinimum1Rouge5()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown7.Value,
        NumericUpDown9.Value,
        NumericUpDown16.Value,
        NumericUpDown18.Value,
        NumericUpDown20.Value
    }

        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown41.Value = notes(0)
        Else

        End If

    End Sub
    ''' <summary>
    ''' Takes the largest of the five NumericUpDown40 group marks into NumericUpDown49, which
    ''' Calculf10 shows in Label162. For example, 7.2, 6.8, 7.5, 6.8 and 7.0 give 7.5.
    ''' </summary>
    Sub ATmaximum1Bleu5()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown40.Value,
        NumericUpDown38.Value,
        NumericUpDown30.Value,
        NumericUpDown28.Value,
        NumericUpDown26.Value
    }

        ' OrderByDescending builds a new list from largest to smallest. Index 0 is the maximum and
        ' always exists because the list has five entries.
        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown49.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Maximum of the NumericUpDown7 group into NumericUpDown33, shown as high1.
    ''' </summary>
    Sub ATmaximum1Rouge5()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown7.Value,
        NumericUpDown9.Value,
        NumericUpDown16.Value,
        NumericUpDown18.Value,
        NumericUpDown20.Value
    }


        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown33.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Tech counterpart: maximum of the NumericUpDown39 group into NumericUpDown53, shown as
    ''' Label164 in the RadioButton2 paths.
    ''' </summary>
    Sub Techmaximum1Bleu5()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown39.Value,
        NumericUpDown34.Value,
        NumericUpDown29.Value,
        NumericUpDown27.Value,
        NumericUpDown25.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown53.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Maximum of the NumericUpDown19 tech group into NumericUpDown42, shown as high3.
    ''' </summary>
    Sub Techmaximum1Rouge5()


        Dim notes As New List(Of Decimal) From {
        NumericUpDown19.Value,
        NumericUpDown17.Value,
        NumericUpDown15.Value,
        NumericUpDown8.Value,
        NumericUpDown10.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown42.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Minimum of the NumericUpDown39 tech group into NumericUpDown54, shown as Label171.
    ''' </summary>
    Sub TechMinimum1Bleu5()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown39.Value,
        NumericUpDown34.Value,
        NumericUpDown29.Value,
        NumericUpDown27.Value,
        NumericUpDown25.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown54.Value = notes(0)

        Else

        End If
    End Sub
    ''' <summary>
    ''' Minimum of the NumericUpDown19 tech group into NumericUpDown43, shown as low3.
    ''' </summary>
    Sub TechMinimum1Rouge5()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown19.Value,
        NumericUpDown17.Value,
        NumericUpDown15.Value,
        NumericUpDown8.Value,
        NumericUpDown10.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown43.Value = notes(0)
        Else

        End If

    End Sub

    ''' <summary>
    ''' Seven-input version that adds NumericUpDown23 and NumericUpDown21 to the five-input group.
    ''' It writes the same NumericUpDown54 as TechMinimum1Bleu5, so whichever of the two ran last
    ''' decides what Calculf10 shows.
    ''' </summary>
    Sub TMinimum1Bleu7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown39.Value,
        NumericUpDown34.Value,
        NumericUpDown29.Value,
        NumericUpDown27.Value,
        NumericUpDown25.Value,
        NumericUpDown23.Value,
        NumericUpDown21.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown54.Value = notes(0)

        Else

        End If
    End Sub
    ''' <summary>
    ''' Seven-input minimum of the NumericUpDown19 tech group, adding NumericUpDown12 and
    ''' NumericUpDown14, into NumericUpDown43.
    ''' </summary>
    Sub TMinimum1Rouge7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown19.Value,
        NumericUpDown17.Value,
        NumericUpDown15.Value,
        NumericUpDown8.Value,
        NumericUpDown10.Value,
        NumericUpDown12.Value,
        NumericUpDown14.Value
    }

        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown43.Value = notes(0)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Seven-input minimum of the NumericUpDown40 group, adding NumericUpDown24 and
    ''' NumericUpDown22, into NumericUpDown50.
    ''' </summary>
    Sub ATMinimum1Bleu7()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown40.Value,
        NumericUpDown38.Value,
        NumericUpDown30.Value,
        NumericUpDown28.Value,
        NumericUpDown26.Value,
        NumericUpDown24.Value,
        NumericUpDown22.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown50.Value = notes(0)
        Else

        End If

    End Sub
    ''' <summary>
    ''' Besides the lowest mark, this routine also writes the second-lowest into NumericUpDown47.
    ''' After it runs, low2 in the Button114 branch shows that value. For example, 6.5, 6.9, 7.0,
    ''' 7.1, 7.3, 7.4 and 7.8 give 6.5 and 6.9.
    ''' </summary>
    Sub ATMinimum1Rouge7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown7.Value,
        NumericUpDown9.Value,
        NumericUpDown16.Value,
        NumericUpDown18.Value,
        NumericUpDown20.Value,
        NumericUpDown11.Value,
        NumericUpDown13.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown41.Value = notes(0)
            NumericUpDown47.Value = notes(1)
        Else

        End If

    End Sub
    ''' <summary>
    ''' Two lowest of seven tech marks. For example, 6.5, 6.8, 7.0, 7.0, 7.2, 7.4 and 7.6 put 6.5 in
    ''' NumericUpDown54 and 6.8 in NumericUpDown56. If two judges share the lowest mark, both fields
    ''' get that value.
    ''' </summary>
    Sub TMinimum2Bleu7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown39.Value,
        NumericUpDown34.Value,
        NumericUpDown29.Value,
        NumericUpDown27.Value,
        NumericUpDown25.Value,
        NumericUpDown23.Value,
        NumericUpDown21.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then
            NumericUpDown54.Value = notes(0)
            NumericUpDown56.Value = notes(1)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Two lowest of the NumericUpDown19 tech group into NumericUpDown43 and NumericUpDown45, shown
    ''' as low3 and low4.
    ''' </summary>
    Sub TMinimum2Rouge7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown19.Value,
        NumericUpDown17.Value,
        NumericUpDown15.Value,
        NumericUpDown8.Value,
        NumericUpDown10.Value,
        NumericUpDown12.Value,
        NumericUpDown14.Value
    }

        notes.Sort()
        If notes.Count >= 2 Then

            NumericUpDown43.Value = notes(0)
            NumericUpDown45.Value = notes(1)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Two lowest of the NumericUpDown40 group into NumericUpDown50 and NumericUpDown52, shown as
    ''' Label168 and Label178.
    ''' </summary>
    Sub ATMinimum2Bleu7()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown40.Value,
        NumericUpDown38.Value,
        NumericUpDown30.Value,
        NumericUpDown28.Value,
        NumericUpDown26.Value,
        NumericUpDown24.Value,
        NumericUpDown22.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then

            NumericUpDown50.Value = notes(0)
            NumericUpDown52.Value = notes(1)
        Else

        End If

    End Sub
    ''' <summary>
    ''' Two lowest of the NumericUpDown7 group into NumericUpDown41 and NumericUpDown47, the same
    ''' two fields ATMinimum1Rouge7 writes.
    ''' </summary>
    Sub ATMinimum2Rouge7()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown7.Value,
        NumericUpDown9.Value,
        NumericUpDown16.Value,
        NumericUpDown18.Value,
        NumericUpDown20.Value,
        NumericUpDown11.Value,
        NumericUpDown13.Value
    }
        notes.Sort()
        If notes.Count >= 2 Then

            NumericUpDown41.Value = notes(0)
            NumericUpDown47.Value = notes(1)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Seven-input tech maximum into NumericUpDown53, the same field as Techmaximum1Bleu5.
    ''' </summary>
    Sub Techmaximum1Bleu7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown39.Value,
        NumericUpDown34.Value,
        NumericUpDown29.Value,
        NumericUpDown27.Value,
        NumericUpDown25.Value,
        NumericUpDown23.Value,
        NumericUpDown21.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown53.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Seven-input tech maximum of the NumericUpDown19 group into NumericUpDown42.
    ''' </summary>
    Sub Techmaximum1Rouge7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown19.Value,
        NumericUpDown17.Value,
        NumericUpDown15.Value,
        NumericUpDown8.Value,
        NumericUpDown10.Value,
        NumericUpDown12.Value,
        NumericUpDown14.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown42.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Seven-input maximum of the NumericUpDown40 group into NumericUpDown49.
    ''' </summary>
    Sub ATmaximum1Bleu7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown40.Value,
        NumericUpDown38.Value,
        NumericUpDown30.Value,
        NumericUpDown28.Value,
        NumericUpDown26.Value,
        NumericUpDown24.Value,
        NumericUpDown22.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown49.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Seven-input maximum of the NumericUpDown7 group into NumericUpDown33.
    ''' </summary>
    Sub ATmaximum1Rouge7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown7.Value,
        NumericUpDown9.Value,
        NumericUpDown16.Value,
        NumericUpDown18.Value,
        NumericUpDown20.Value,
        NumericUpDown11.Value,
        NumericUpDown13.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown33.Value = sortedNotes(0)
    End Sub
    ''' <summary>
    ''' Two highest of seven tech marks. With 6.9, 7.6, 7.6, 7.0, 7.2, 7.1 and 6.8, both
    ''' NumericUpDown53 and NumericUpDown55 get 7.6, because a tie fills both ranks.
    ''' </summary>
    Sub Techmaximum2Bleu7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown39.Value,
        NumericUpDown34.Value,
        NumericUpDown29.Value,
        NumericUpDown27.Value,
        NumericUpDown25.Value,
        NumericUpDown23.Value,
        NumericUpDown21.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown53.Value = sortedNotes(0)
        NumericUpDown55.Value = sortedNotes(1)
    End Sub
    ''' <summary>
    ''' Two highest of the NumericUpDown19 tech group into NumericUpDown42 and NumericUpDown44,
    ''' shown as high3 and high4.
    ''' </summary>
    Sub Techmaximum2Rouge7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown19.Value,
        NumericUpDown17.Value,
        NumericUpDown15.Value,
        NumericUpDown8.Value,
        NumericUpDown10.Value,
        NumericUpDown12.Value,
        NumericUpDown14.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown42.Value = sortedNotes(0)
        NumericUpDown44.Value = sortedNotes(1)
    End Sub
    ''' <summary>
    ''' Two highest of the NumericUpDown40 group into NumericUpDown49 and NumericUpDown51, shown as
    ''' Label162 and Label167.
    ''' </summary>
    Sub ATmaximum2Bleu7()

        Dim notes As New List(Of Decimal) From {
        NumericUpDown40.Value,
        NumericUpDown38.Value,
        NumericUpDown30.Value,
        NumericUpDown28.Value,
        NumericUpDown26.Value,
        NumericUpDown24.Value,
        NumericUpDown22.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown49.Value = sortedNotes(0)
        NumericUpDown51.Value = sortedNotes(1)
    End Sub
    ''' <summary>
    ''' Two highest of the NumericUpDown7 group into NumericUpDown33 and NumericUpDown46, shown as
    ''' high1 and high2.
    ''' </summary>
    Sub ATmaximum2Rouge7()
        Dim notes As New List(Of Decimal) From {
        NumericUpDown7.Value,
        NumericUpDown9.Value,
        NumericUpDown16.Value,
        NumericUpDown18.Value,
        NumericUpDown20.Value,
        NumericUpDown11.Value,
        NumericUpDown13.Value
    }

        Dim sortedNotes As List(Of Decimal) = notes.OrderByDescending(Function(n) n).ToList()
        NumericUpDown33.Value = sortedNotes(0)
        NumericUpDown46.Value = sortedNotes(1)
    End Sub
    ''' <summary>
    ''' Every field read by the extreme routines is in this Handles list, along with NumericUpDown3
    ''' and NumericUpDown4. None of the fields those routines write is listed, so writing an extreme
    ''' does not raise this handler again. Each change runs MiseAJourCouleurEtCalcul before
    ''' CalculerResultat.
    ''' </summary>
    Private Sub NumericUpDowns_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown30.ValueChanged, NumericUpDown29.ValueChanged, NumericUpDown28.ValueChanged, NumericUpDown27.ValueChanged, NumericUpDown26.ValueChanged, NumericUpDown25.ValueChanged, NumericUpDown24.ValueChanged, NumericUpDown23.ValueChanged, NumericUpDown22.ValueChanged, NumericUpDown21.ValueChanged, NumericUpDown20.ValueChanged, NumericUpDown19.ValueChanged, NumericUpDown18.ValueChanged, NumericUpDown17.ValueChanged, NumericUpDown16.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown40.ValueChanged, NumericUpDown39.ValueChanged, NumericUpDown38.ValueChanged, NumericUpDown34.ValueChanged

        MiseAJourCouleurEtCalcul()
        CalculerResultat()

    End Sub

End Class
