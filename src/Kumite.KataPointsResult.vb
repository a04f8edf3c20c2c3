Partial Public Class Kumite
    Inherits Form

    ''' <summary>
    ''' Recomputes both competitors' scores from the judges' marks and pushes them to the operator
    ''' screen and to every form in Kata1Forms. The panel size comes from whichever of Button110,
    ''' Button111, Button113 or Button114 is green. They are tested in that order, so only the first
    ''' green one counts. RadioButton1 gives one mark set per competitor. RadioButton2 adds a second
    ''' set and combines the two using the weights in NumericUpDown4 and NumericUpDown3. Every
    ''' derived value is written into a NumericUpDown, so it must lie between that control's Minimum
    ''' and Maximum, or the assignment throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub CalculerResultat()

        ' Three-judge panel: no mark is dropped, so the total is the plain sum of the three marks.
        If Button110.BackColor = Color.Green Then
            If RadioButton1.Checked = True Then
                ' NumericUpDown32 holds the total shown in Label9 on the displays, and
                ' NumericUpDown35 the one shown in Label67.
                NumericUpDown32.Value = NumericUpDown16.Value + NumericUpDown18.Value + NumericUpDown20.Value
                ' The second competitor's three marks come from NumericUpDown40, NumericUpDown38
                ' and NumericUpDown30. Its total goes into NumericUpDown35, which the displays
                ' read into Label67.
                NumericUpDown35.Value = NumericUpDown40.Value + NumericUpDown38.Value + NumericUpDown30.Value
                ' Every form in Kata1Forms gets the same calls and the same two totals, so all
                ' open displays show identical scores. An empty collection simply skips the loop.
                For Each kata1 In Kata1Forms
                    kata1.Juge3b()
                    kata1.Juge3R()
                    ' Decimal.ToString formats with the current culture's separator and the
                    ' value's own scale. It does not use the DecimalPlaces setting of
                    ' NumericUpDown32, so the label can show more or fewer decimals than the
                    ' control itself.
                    kata1.Label9.Text = NumericUpDown32.Value.ToString()
                    kata1.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked = True Then
                ' NumericUpDown31 and NumericUpDown36 total the second mark set. The first set
                ' feeds NumericUpDown32 and NumericUpDown35, as in plain mode.
                NumericUpDown32.Value = NumericUpDown16.Value + NumericUpDown18.Value + NumericUpDown20.Value
                ' The first competitor's second mark set is NumericUpDown19, NumericUpDown17 and
                ' NumericUpDown15. Both totals for this competitor are set before the weighting
                ' below reads them.
                NumericUpDown31.Value = NumericUpDown19.Value + NumericUpDown17.Value + NumericUpDown15.Value

                NumericUpDown35.Value = NumericUpDown40.Value + NumericUpDown38.Value + NumericUpDown30.Value
                ' The second competitor's second set is NumericUpDown39, NumericUpDown34 and
                ' NumericUpDown29. It mirrors the first competitor's layout, so NumericUpDown35
                ' and NumericUpDown36 pair up as NumericUpDown32 and NumericUpDown31 do.
                NumericUpDown36.Value = NumericUpDown39.Value + NumericUpDown34.Value + NumericUpDown29.Value

                ' Weighted score: each set's total is multiplied by its weight and the two
                ' products are added. With totals 22.0 and 21.0 and weights 0.7 and 0.3, this
                ' gives 15.4 + 6.3 = 21.7.
                NumericUpDown59.Value = NumericUpDown32.Value * NumericUpDown4.Value
                NumericUpDown60.Value = NumericUpDown31.Value * NumericUpDown3.Value
                ' The weights are not required to add to 1. With weights 1 and 1 and totals 22.0
                ' and 21.0, the sum is 43.0, and NumericUpDown69's Maximum must allow it.
                NumericUpDown69.Value = NumericUpDown59.Value + NumericUpDown60.Value

                ' Both competitors use the same two weights, NumericUpDown4 for the first set and
                ' NumericUpDown3 for the second. Changing either weight changes both competitors'
                ' combined scores.
                NumericUpDown65.Value = NumericUpDown35.Value * NumericUpDown4.Value
                NumericUpDown66.Value = NumericUpDown36.Value * NumericUpDown3.Value
                NumericUpDown68.Value = NumericUpDown65.Value + NumericUpDown66.Value

                ' Kata1Forms is walked once here; with no display form open, only the operator
                ' screen changes.
                For Each kata1 In Kata1Forms
                    ' In weighted mode the display forms also receive Juge3techB and Juge3techR,
                    ' in addition to the two calls made in plain mode.
                    kata1.Juge3b()
                    kata1.Juge3R()
                    kata1.Juge3techB()
                    kata1.Juge3techR()
                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If

        ElseIf Button111.BackColor = Color.Green Then
            ' Five-judge panel: one highest and one lowest mark are dropped. Subtracting Max and
            ' Min removes exactly one copy even when marks tie. For example, {8.0, 7.5, 7.5, 7.0,
            ' 7.0} gives 37.0 - 8.0 - 7.0 = 22.0, the sum of the middle three.
            Dim notesATRouge As Decimal() = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value, NumericUpDown7.Value, NumericUpDown9.Value}
            ' Max and Min here are the LINQ extension methods on a Decimal array. The literal
            ' always has five elements, so neither one meets an empty sequence.
            NumericUpDown33.Value = notesATRouge.Max()
            NumericUpDown41.Value = notesATRouge.Min()
            ' NumericUpDown33 and NumericUpDown41 must be set before this line, because it reads
            ' the dropped marks back from them.
            NumericUpDown32.Value = notesATRouge.Sum() - NumericUpDown33.Value - NumericUpDown41.Value
            ' high1 and low1 on the operator screen show the first competitor's dropped highest
            ' and lowest marks of the first set.
            high1.Text = NumericUpDown33.Value.ToString()
            low1.Text = NumericUpDown41.Value.ToString()

            ' The second competitor's five first-set marks are NumericUpDown40, NumericUpDown38,
            ' NumericUpDown30, NumericUpDown28 and NumericUpDown26. The dropped marks are kept in
            ' NumericUpDown49 and NumericUpDown50 and shown in Label162 and Label168.
            Dim notesATBleu As Decimal() = {NumericUpDown40.Value, NumericUpDown38.Value, NumericUpDown30.Value, NumericUpDown28.Value, NumericUpDown26.Value}
            NumericUpDown49.Value = notesATBleu.Max()
            NumericUpDown50.Value = notesATBleu.Min()
            NumericUpDown35.Value = notesATBleu.Sum() - NumericUpDown49.Value - NumericUpDown50.Value
            Label162.Text = NumericUpDown49.Value.ToString()
            Label168.Text = NumericUpDown50.Value.ToString()

            ' This loop runs in both modes. In weighted mode the displays first receive the plain
            ' totals here and are then updated again by the loop inside the RadioButton2 block.
            For Each kata1 In Kata1Forms
                kata1.Juge5B()
                kata1.Juge5R()
                ' The argument is 1 on the five-judge and seven-judge single-drop panels and 2 on
                ' the double-drop panel.
                kata1.MettreAJourCouleurs5(1)
                kata1.MettreAJourCouleurs5B(1)

                kata1.Label9.Text = NumericUpDown32.Value.ToString()
                kata1.Label67.Text = NumericUpDown35.Value.ToString()
            Next
            ' Weighted mode on the five-judge panel totals the second sets, recomputes the first
            ' sets, and only then forms the products.
            If RadioButton2.Checked = True Then
                ' The second mark set must be totalled into NumericUpDown31 before the products
                ' below read it.
                Dim notesTechRouge As Decimal() = {NumericUpDown19.Value, NumericUpDown17.Value, NumericUpDown15.Value, NumericUpDown8.Value, NumericUpDown10.Value}
                NumericUpDown42.Value = notesTechRouge.Max()
                NumericUpDown43.Value = notesTechRouge.Min()
                ' Equal marks also work. {7.0, 7.0, 7.0, 7.0, 7.0} gives 35.0 - 7.0 - 7.0 = 21.0,
                ' three times the common mark.
                NumericUpDown31.Value = notesTechRouge.Sum() - NumericUpDown42.Value - NumericUpDown43.Value
                high3.Text = NumericUpDown42.Value.ToString()
                ' high3 and low3 show the first competitor's dropped marks from the second set,
                ' next to high1 and low1 for the first set.
                low3.Text = NumericUpDown43.Value.ToString()

                ' Repeats the first-set calculation from the same controls, so NumericUpDown32
                ' holds the same value as above when the products read it.
                Dim notesATRougeRecalc As Decimal() = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value, NumericUpDown7.Value, NumericUpDown9.Value}
                NumericUpDown33.Value = notesATRougeRecalc.Max()
                NumericUpDown41.Value = notesATRougeRecalc.Min()
                NumericUpDown32.Value = notesATRougeRecalc.Sum() - NumericUpDown33.Value - NumericUpDown41.Value
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()

                ' By this point NumericUpDown32 and NumericUpDown31 hold the first competitor's
                ' totals for the current marks, so the product and the sum use one consistent
                ' pair.
                NumericUpDown59.Value = NumericUpDown32.Value * NumericUpDown4.Value
                NumericUpDown60.Value = NumericUpDown31.Value * NumericUpDown3.Value
                NumericUpDown69.Value = NumericUpDown59.Value + NumericUpDown60.Value

                Dim notesATBleuRecalc As Decimal() = {NumericUpDown40.Value, NumericUpDown38.Value, NumericUpDown30.Value, NumericUpDown28.Value, NumericUpDown26.Value}
                NumericUpDown49.Value = notesATBleuRecalc.Max()
                NumericUpDown50.Value = notesATBleuRecalc.Min()
                NumericUpDown35.Value = notesATBleuRecalc.Sum() - NumericUpDown49.Value - NumericUpDown50.Value
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                ' The second competitor's second mark set; its dropped marks are shown in Label164
                ' and Label171.
                Dim notesTechBleu As Decimal() = {NumericUpDown39.Value, NumericUpDown34.Value, NumericUpDown29.Value, NumericUpDown27.Value, NumericUpDown25.Value}
                ' NumericUpDown53 and NumericUpDown54 keep the dropped marks of this set, so the
                ' second pass can show them again without re-sorting.
                NumericUpDown53.Value = notesTechBleu.Max()
                NumericUpDown54.Value = notesTechBleu.Min()
                NumericUpDown36.Value = notesTechBleu.Sum() - NumericUpDown53.Value - NumericUpDown54.Value

                ' NumericUpDown35 was recomputed just above from the same five controls, so both
                ' of this competitor's totals are current when the weights apply.
                NumericUpDown65.Value = NumericUpDown35.Value * NumericUpDown4.Value
                NumericUpDown66.Value = NumericUpDown36.Value * NumericUpDown3.Value
                NumericUpDown68.Value = NumericUpDown65.Value + NumericUpDown66.Value

                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()

                For Each kata1 In Kata1Forms
                    kata1.Juge5B()
                    kata1.Juge5R()
                    kata1.Juge5techB()
                    kata1.Juge5techR()
                    ' The extra T and TB calls mirror the plain ones and receive the same
                    ' argument, 1, as the other five-judge calls.
                    kata1.MettreAJourCouleurs5(1)
                    kata1.MettreAJourCouleurs5T(1)
                    kata1.MettreAJourCouleurs5B(1)
                    kata1.MettreAJourCouleurs5TB(1)

                    ' In weighted mode the displays show the combined scores, replacing the plain
                    ' totals written by the first loop.
                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If

        ElseIf Button113.BackColor = Color.Green Then
            ' Seven-judge panel with one mark dropped at each end, so five of the seven marks
            ' count. For example, {6.5, 7.0, 7.2, 7.4, 7.6, 8.0, 8.5} gives 52.2 - 8.5 - 6.5 =
            ' 37.2.
            Dim notesATRouge As Decimal() = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value, NumericUpDown7.Value, NumericUpDown9.Value, NumericUpDown11.Value, NumericUpDown13.Value}
            ' The same Sum minus Max minus Min rule as on the five-judge panel, now applied to
            ' seven marks. NumericUpDown11 and NumericUpDown13 are the two extra marks for the
            ' first competitor.
            NumericUpDown33.Value = notesATRouge.Max()
            NumericUpDown41.Value = notesATRouge.Min()
            NumericUpDown32.Value = notesATRouge.Sum() - NumericUpDown33.Value - NumericUpDown41.Value
            high1.Text = NumericUpDown33.Value.ToString()
            low1.Text = NumericUpDown41.Value.ToString()

            ' NumericUpDown24 and NumericUpDown22 are the second competitor's two extra first-set
            ' marks on a seven-judge panel.
            Dim notesATBleu As Decimal() = {NumericUpDown40.Value, NumericUpDown38.Value, NumericUpDown30.Value, NumericUpDown28.Value, NumericUpDown26.Value, NumericUpDown24.Value, NumericUpDown22.Value}
            NumericUpDown49.Value = notesATBleu.Max()
            NumericUpDown50.Value = notesATBleu.Min()
            NumericUpDown35.Value = notesATBleu.Sum() - NumericUpDown49.Value - NumericUpDown50.Value
            Label162.Text = NumericUpDown49.Value.ToString()
            Label168.Text = NumericUpDown50.Value.ToString()

            ' The seven-judge single-drop panel uses the Juge7…1 and MettreAJourCouleurs7…1
            ' methods. The double-drop panel uses the variants without the trailing 1.
            For Each kata1 In Kata1Forms
                kata1.Juge7B1()
                kata1.Juge7R1()
                kata1.MettreAJourCouleurs71(1)
                kata1.MettreAJourCouleurs7B1(1)

                kata1.Label9.Text = NumericUpDown32.Value.ToString()
                kata1.Label67.Text = NumericUpDown35.Value.ToString()
            Next

            If RadioButton2.Checked = True Then
                ' This branch handles the second competitor first. Both of its totals and its
                ' weighted score are complete before the first competitor's second set is
                ' computed.
                Dim notesTechBleu As Decimal() = {NumericUpDown39.Value, NumericUpDown34.Value, NumericUpDown29.Value, NumericUpDown27.Value, NumericUpDown25.Value, NumericUpDown23.Value, NumericUpDown21.Value}
                NumericUpDown53.Value = notesTechBleu.Max()
                NumericUpDown54.Value = notesTechBleu.Min()
                NumericUpDown36.Value = notesTechBleu.Sum() - NumericUpDown53.Value - NumericUpDown54.Value

                ' NumericUpDown35 is recalculated here so that it is current when it is multiplied
                ' by its weight just below.
                Dim notesATBleuRecalc As Decimal() = {NumericUpDown40.Value, NumericUpDown38.Value, NumericUpDown30.Value, NumericUpDown28.Value, NumericUpDown26.Value, NumericUpDown24.Value, NumericUpDown22.Value}
                NumericUpDown49.Value = notesATBleuRecalc.Max()
                NumericUpDown50.Value = notesATBleuRecalc.Min()
                NumericUpDown35.Value = notesATBleuRecalc.Sum() - NumericUpDown49.Value - NumericUpDown50.Value

                NumericUpDown65.Value = NumericUpDown35.Value * NumericUpDown4.Value
                NumericUpDown66.Value = NumericUpDown36.Value * NumericUpDown3.Value
                NumericUpDown68.Value = NumericUpDown65.Value + NumericUpDown66.Value

                ' At this point NumericUpDown42 and NumericUpDown43 have not yet been set in this
                ' branch. They hold whatever they already contained.
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()

                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()

                Dim notesATRougeRecalc As Decimal() = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value, NumericUpDown7.Value, NumericUpDown9.Value, NumericUpDown11.Value, NumericUpDown13.Value}
                NumericUpDown33.Value = notesATRougeRecalc.Max()
                NumericUpDown41.Value = notesATRougeRecalc.Min()
                NumericUpDown32.Value = notesATRougeRecalc.Sum() - NumericUpDown33.Value - NumericUpDown41.Value
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()

                ' These rewrite Label162 and Label168 with the same values assigned earlier in
                ' this call, because NumericUpDown49 and NumericUpDown50 have not changed since.
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                ' The first competitor's second set must be totalled into NumericUpDown31 before
                ' the products below read it.
                Dim notesTechRouge As Decimal() = {NumericUpDown19.Value, NumericUpDown17.Value, NumericUpDown15.Value, NumericUpDown8.Value, NumericUpDown10.Value, NumericUpDown12.Value, NumericUpDown14.Value}
                NumericUpDown42.Value = notesTechRouge.Max()
                NumericUpDown43.Value = notesTechRouge.Min()
                NumericUpDown31.Value = notesTechRouge.Sum() - NumericUpDown42.Value - NumericUpDown43.Value
                ' This writes high3 and low3 again, now from the dropped marks of the current
                ' second set just computed.
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()

                ' NumericUpDown32 was recomputed just above, and NumericUpDown31 only now holds
                ' this call's second-set total. That is why the first competitor's products come
                ' last in this branch.
                NumericUpDown59.Value = NumericUpDown32.Value * NumericUpDown4.Value
                NumericUpDown60.Value = NumericUpDown31.Value * NumericUpDown3.Value
                NumericUpDown69.Value = NumericUpDown59.Value + NumericUpDown60.Value

                ' The displays show the weighted scores. Each seven-judge method is called for
                ' both mark sets of both competitors.
                For Each kata1 In Kata1Forms
                    kata1.Juge7B1()
                    kata1.Juge7techB1()
                    kata1.Juge7R1()
                    kata1.Juge7techR1()
                    kata1.MettreAJourCouleurs71(1)
                    kata1.MettreAJourCouleurs7T1(1)
                    kata1.MettreAJourCouleurs7B1(1)
                    kata1.MettreAJourCouleurs7TB1(1)

                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If

        ElseIf Button114.BackColor = Color.Green Then

            ' Seven-judge panel with two marks dropped at each end. The marks are sorted ascending
            ' and only positions 2 to 4 are kept. With {6.5, 7.0, 7.2, 7.4, 7.6, 8.0, 8.5},
            ' Skip(2).Take(3) gives 7.2 + 7.4 + 7.6 = 22.2. Index 1 (7.0) and Count - 2 (8.0) are
            ' the second-lowest and second-highest marks.
            Dim notesATRouge As Decimal() = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value, NumericUpDown7.Value, NumericUpDown9.Value, NumericUpDown11.Value, NumericUpDown13.Value}
            ' OrderBy gives an ascending copy and leaves the array as it was. ToList allows the
            ' index access below. Tied marks keep their relative order, which doesn't affect the
            ' sums.
            Dim sortedATRouge As List(Of Decimal) = notesATRouge.OrderBy(Function(x) x).ToList()
            ' On a sorted list, Last and First are the maximum and minimum. They fill the same
            ' controls that the single-drop panels fill with Max and Min.
            NumericUpDown33.Value = sortedATRouge.Last()
            NumericUpDown41.Value = sortedATRouge.First()
            ' The array literal always holds seven marks, so index 1 and Count - 2 never coincide
            ' with First or Last.
            NumericUpDown46.Value = sortedATRouge(sortedATRouge.Count - 2)
            NumericUpDown47.Value = sortedATRouge(1)
            ' With ties, {7.0, 7.0, 7.0, 7.0, 7.0, 7.0, 7.0} gives Skip(2).Take(3) = 21.0, the
            ' same as three unaltered marks.
            NumericUpDown32.Value = sortedATRouge.Skip(2).Take(3).Sum()
            high1.Text = NumericUpDown33.Value.ToString()
            low1.Text = NumericUpDown41.Value.ToString()
            high2.Text = NumericUpDown46.Value.ToString()
            low2.Text = NumericUpDown47.Value.ToString()

            ' The second competitor's marks follow the same steps. NumericUpDown51 and
            ' NumericUpDown52 hold its second-highest and second-lowest marks, shown in Label167
            ' and Label178.
            Dim notesATBleu As Decimal() = {NumericUpDown40.Value, NumericUpDown38.Value, NumericUpDown30.Value, NumericUpDown28.Value, NumericUpDown26.Value, NumericUpDown24.Value, NumericUpDown22.Value}
            Dim sortedATBleu As List(Of Decimal) = notesATBleu.OrderBy(Function(x) x).ToList()
            NumericUpDown49.Value = sortedATBleu.Last()
            NumericUpDown50.Value = sortedATBleu.First()
            NumericUpDown51.Value = sortedATBleu(sortedATBleu.Count - 2)
            NumericUpDown52.Value = sortedATBleu(1)
            NumericUpDown35.Value = sortedATBleu.Skip(2).Take(3).Sum()
            Label162.Text = NumericUpDown49.Value.ToString()
            Label168.Text = NumericUpDown50.Value.ToString()
            Label167.Text = NumericUpDown51.Value.ToString()
            Label178.Text = NumericUpDown52.Value.ToString()

            ' On this panel the Juge7B2 and Juge7R2 methods are used, and the colour methods
            ' receive 2 instead of 1.
            For Each kata1 In Kata1Forms
                kata1.Juge7B2()
                kata1.Juge7R2()

                kata1.MettreAJourCouleurs7(2)
                kata1.MettreAJourCouleurs7B(2)

                kata1.Label9.Text = NumericUpDown32.Value.ToString()
                kata1.Label67.Text = NumericUpDown35.Value.ToString()
            Next

            ' Weighted mode here computes the first competitor's second set first, then re-sorts
            ' the first set so that NumericUpDown32 is current before the products.
            If RadioButton2.Checked = True Then
                Dim notesTechRouge As Decimal() = {NumericUpDown19.Value, NumericUpDown17.Value, NumericUpDown15.Value, NumericUpDown8.Value, NumericUpDown10.Value, NumericUpDown12.Value, NumericUpDown14.Value}
                Dim sortedTechRouge As List(Of Decimal) = notesTechRouge.OrderBy(Function(x) x).ToList()
                NumericUpDown42.Value = sortedTechRouge.Last()
                NumericUpDown43.Value = sortedTechRouge.First()
                ' NumericUpDown44 and NumericUpDown45 hold the second-highest and second-lowest
                ' marks of this set, shown in high4 and low4.
                NumericUpDown44.Value = sortedTechRouge(sortedTechRouge.Count - 2)
                NumericUpDown45.Value = sortedTechRouge(1)
                ' For example, {6.0, 6.5, 7.0, 7.5, 8.0, 8.5, 9.0} keeps 7.0 + 7.5 + 8.0 = 22.5,
                ' dropping 6.0, 6.5, 8.5 and 9.0.
                NumericUpDown31.Value = sortedTechRouge.Skip(2).Take(3).Sum()

                Dim notesATRougeRecalc As Decimal() = {NumericUpDown20.Value, NumericUpDown18.Value, NumericUpDown16.Value, NumericUpDown7.Value, NumericUpDown9.Value, NumericUpDown11.Value, NumericUpDown13.Value}
                Dim sortedATRougeRecalc As List(Of Decimal) = notesATRougeRecalc.OrderBy(Function(x) x).ToList()
                NumericUpDown33.Value = sortedATRougeRecalc.Last()
                NumericUpDown41.Value = sortedATRougeRecalc.First()
                NumericUpDown46.Value = sortedATRougeRecalc(sortedATRougeRecalc.Count - 2)
                NumericUpDown47.Value = sortedATRougeRecalc(1)
                NumericUpDown32.Value = sortedATRougeRecalc.Skip(2).Take(3).Sum()
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                high2.Text = NumericUpDown46.Value.ToString()
                low2.Text = NumericUpDown47.Value.ToString()
                ' high3 to low4 show all four marks dropped from the first competitor's second
                ' set: the highest, lowest, second-highest and second-lowest.
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()
                high4.Text = NumericUpDown44.Value.ToString()
                low4.Text = NumericUpDown45.Value.ToString()

                ' Both first-competitor totals are now current. With totals 22.2 and 22.5 and
                ' weights 0.5 and 0.5, the score is 11.1 + 11.25 = 22.35.
                NumericUpDown59.Value = NumericUpDown32.Value * NumericUpDown4.Value
                NumericUpDown60.Value = NumericUpDown31.Value * NumericUpDown3.Value
                NumericUpDown69.Value = NumericUpDown59.Value + NumericUpDown60.Value

                ' The second competitor's second set is sorted and trimmed in the same way. Its
                ' four dropped marks go to NumericUpDown53 through NumericUpDown56.
                Dim notesTechBleu As Decimal() = {NumericUpDown39.Value, NumericUpDown34.Value, NumericUpDown29.Value, NumericUpDown27.Value, NumericUpDown25.Value, NumericUpDown23.Value, NumericUpDown21.Value}
                Dim sortedTechBleu As List(Of Decimal) = notesTechBleu.OrderBy(Function(x) x).ToList()
                NumericUpDown53.Value = sortedTechBleu.Last()
                NumericUpDown54.Value = sortedTechBleu.First()
                NumericUpDown55.Value = sortedTechBleu(sortedTechBleu.Count - 2)
                NumericUpDown56.Value = sortedTechBleu(1)
                NumericUpDown36.Value = sortedTechBleu.Skip(2).Take(3).Sum()

                ' The second competitor's first set is recomputed here so that NumericUpDown35
                ' matches the current marks when it is weighted below.
                Dim notesATBleuRecalc As Decimal() = {NumericUpDown40.Value, NumericUpDown38.Value, NumericUpDown30.Value, NumericUpDown28.Value, NumericUpDown26.Value, NumericUpDown24.Value, NumericUpDown22.Value}
                Dim sortedATBleuRecalc As List(Of Decimal) = notesATBleuRecalc.OrderBy(Function(x) x).ToList()
                NumericUpDown49.Value = sortedATBleuRecalc.Last()
                NumericUpDown50.Value = sortedATBleuRecalc.First()
                NumericUpDown51.Value = sortedATBleuRecalc(sortedATBleuRecalc.Count - 2)
                NumericUpDown52.Value = sortedATBleuRecalc(1)
                NumericUpDown35.Value = sortedATBleuRecalc.Skip(2).Take(3).Sum()

                ' Same weights as for the first competitor, so NumericUpDown68 is formed exactly
                ' as NumericUpDown69 is.
                NumericUpDown65.Value = NumericUpDown35.Value * NumericUpDown4.Value
                NumericUpDown66.Value = NumericUpDown36.Value * NumericUpDown3.Value
                NumericUpDown68.Value = NumericUpDown65.Value + NumericUpDown66.Value

                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()

                ' Label165 and Label170 show the second-highest and second-lowest marks of the
                ' second competitor's second set.
                Label165.Text = NumericUpDown55.Value.ToString()
                Label170.Text = NumericUpDown56.Value.ToString()

                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()
                Label167.Text = NumericUpDown51.Value.ToString()
                Label178.Text = NumericUpDown52.Value.ToString()

                ' Each display receives all four double-drop methods and all four colour methods
                ' with 2, followed by the weighted scores.
                For Each kata1 In Kata1Forms
                    kata1.Juge7B2()
                    kata1.Juge7techB2()
                    kata1.Juge7R2()
                    kata1.Juge7techR2()

                    kata1.MettreAJourCouleurs7(2)
                    kata1.MettreAJourCouleurs7T(2)
                    kata1.MettreAJourCouleurs7B(2)
                    kata1.MettreAJourCouleurs7TB(2)

                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If
        End If

        ' Second pass that fills the operator screen's result labels from the values computed
        ' above. It must stay after the calculation block, because it only reads those values.
        If Button110.BackColor = Color.Green Then
            ' The second pass repeats each panel's display loop, so during one call the display
            ' forms receive their Juge and colour calls twice, the second time with unchanged
            ' values.
            If RadioButton1.Checked = True Then
                ' Without weighting, the total label and the first-part label show the same value.
                Label153.Text = NumericUpDown32.Value.ToString()
                ' Label153 shows the total and Label150 the first part. Label38 and Label125 do
                ' the same for the second competitor.
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()

                ' These hide the labels used for the part breakdown and the second-set parts in
                ' plain mode.
                Label54.Visible = False
                Label150.Visible = False
                Label84.Visible = False
                Label125.Visible = False
                Label83.Visible = False
                Label53.Visible = False
                Label152.Visible = False
                Label158.Visible = False

                ' The three-judge displays receive the plain totals again, the same values written
                ' in the calculation block.
                For Each kata1 In Kata1Forms
                    kata1.Juge3b()
                    kata1.Juge3R()
                    kata1.Label9.Text = NumericUpDown32.Value.ToString()
                    kata1.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked = True Then
                ' Label150 and Label152 show the two weighted parts for the first competitor and
                ' Label153 shows their sum. Label125, Label158 and Label38 do the same for the
                ' second competitor.
                Label153.Text = NumericUpDown69.Value.ToString()
                ' NumericUpDown59 and NumericUpDown60 are the first competitor's weighted parts,
                ' and NumericUpDown69 is their sum, as set in the calculation block.
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()
                ' Labels 83, 53, 152 and 158 are shown only in weighted mode; the plain-score
                ' branches hide them.
                Label83.Visible = True
                Label53.Visible = True
                Label152.Visible = True
                Label158.Visible = True
                ' Weighted mode repeats the four three-judge display calls and writes the weighted
                ' scores.
                For Each kata1 In Kata1Forms
                    kata1.Juge3b()
                    kata1.Juge3R()
                    kata1.Juge3techB()
                    kata1.Juge3techR()

                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()

                Next
            End If
            ' These run after either mode's branch for the three-judge panel, so Label54,
            ' Label150, Label84 and Label125 end up visible whichever radio button is checked.
            Label54.Visible = True
            Label150.Visible = True
            Label84.Visible = True
            Label125.Visible = True

        ElseIf Button111.BackColor = Color.Green Then
            ' For the five-judge panel only the first-set dropped marks are shown in plain mode.
            ' The double-drop labels high2 and low2 are not touched here.
            If RadioButton1.Checked = True Then
                Label153.Text = NumericUpDown32.Value.ToString()
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()

                ' The dropped-mark labels are rewritten from the stored values, so they match what
                ' was removed from each total.
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                ' Same hiding of the second-set part labels as on the three-judge panel.
                Label83.Visible = False
                Label53.Visible = False
                Label152.Visible = False
                Label158.Visible = False
                ' Five-judge plain mode repeats the display calls and the colour updates with 1.
                For Each kata1 In Kata1Forms
                    kata1.Juge5B()
                    kata1.Juge5R()
                    kata1.MettreAJourCouleurs5(1)
                    kata1.MettreAJourCouleurs5B(1)

                    kata1.Label9.Text = NumericUpDown32.Value.ToString()
                    kata1.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked = True Then
                ' The weighted branches write the same six score labels for every panel, from the
                ' same controls.
                Label153.Text = NumericUpDown69.Value.ToString()
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()

                ' The first-set dropped marks for both competitors are shown again from their
                ' stored controls.
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                ' In weighted mode the second-set dropped marks are also shown, from
                ' NumericUpDown42, NumericUpDown43, NumericUpDown53 and NumericUpDown54.
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()
                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()

                Label83.Visible = True
                Label53.Visible = True
                Label152.Visible = True
                Label158.Visible = True
                ' This repeats the five-judge weighted display loop from the calculation block,
                ' with the same arguments.
                For Each kata1 In Kata1Forms
                    kata1.Juge5B()
                    kata1.Juge5R()
                    kata1.Juge5techB()
                    kata1.Juge5techR()
                    kata1.MettreAJourCouleurs5(1)
                    kata1.MettreAJourCouleurs5T(1)
                    kata1.MettreAJourCouleurs5B(1)
                    kata1.MettreAJourCouleurs5TB(1)

                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If
        ElseIf Button113.BackColor = Color.Green Then
            ' Seven-judge single-drop plain mode shows the same labels as the five-judge panel,
            ' because one mark is dropped at each end.
            If RadioButton1.Checked = True Then
                Label153.Text = NumericUpDown32.Value.ToString()
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()

                ' The stored maximum and minimum for both competitors' first sets are shown again.
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                Label83.Visible = False
                Label53.Visible = False
                Label152.Visible = False
                Label158.Visible = False
                ' This repeats the seven-judge single-drop display calls with 1 and writes the
                ' plain totals.
                For Each kata1 In Kata1Forms
                    kata1.Juge7B1()
                    kata1.Juge7R1()
                    kata1.MettreAJourCouleurs71(1)
                    kata1.MettreAJourCouleurs7B1(1)

                    kata1.Label9.Text = NumericUpDown32.Value.ToString()
                    kata1.Label67.Text = NumericUpDown35.Value.ToString()
                Next
            ElseIf RadioButton2.Checked = True Then
                ' Weighted scores and parts for the seven-judge single-drop panel, read from the
                ' controls filled in the calculation block.
                Label153.Text = NumericUpDown69.Value.ToString()
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()

                ' By now NumericUpDown42 and NumericUpDown43 hold this call's second-set marks, so
                ' high3 and low3 match the dropped marks.
                high3.Text = NumericUpDown42.Value.ToString()
                low3.Text = NumericUpDown43.Value.ToString()
                Label164.Text = NumericUpDown53.Value.ToString()
                Label171.Text = NumericUpDown54.Value.ToString()

                ' First-set dropped marks for both competitors, as on the other single-drop
                ' panels.
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()

                Label83.Visible = True
                Label53.Visible = True
                Label152.Visible = True
                Label158.Visible = True
                For Each kata1 In Kata1Forms
                    kata1.Juge7B1()
                    kata1.Juge7techB1()
                    kata1.Juge7R1()
                    kata1.Juge7techR1()
                    kata1.MettreAJourCouleurs71(1)
                    kata1.MettreAJourCouleurs7T1(1)
                    kata1.MettreAJourCouleurs7B1(1)
                    kata1.MettreAJourCouleurs7TB1(1)

                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If
        ElseIf Button114.BackColor = Color.Green Then
            ' Double-drop plain mode additionally shows the second-highest and second-lowest
            ' first-set marks for both competitors.
            If RadioButton1.Checked = True Then
                Label153.Text = NumericUpDown32.Value.ToString()
                Label150.Text = NumericUpDown32.Value.ToString()
                Label38.Text = NumericUpDown35.Value.ToString()
                Label125.Text = NumericUpDown35.Value.ToString()

                ' high2 and low2, together with Label167 and Label178, are written only on the
                ' double-drop panel.
                high1.Text = NumericUpDown33.Value.ToString()
                low1.Text = NumericUpDown41.Value.ToString()
                high2.Text = NumericUpDown46.Value.ToString()
                low2.Text = NumericUpDown47.Value.ToString()
                Label162.Text = NumericUpDown49.Value.ToString()
                Label168.Text = NumericUpDown50.Value.ToString()
                Label167.Text = NumericUpDown51.Value.ToString()
                Label178.Text = NumericUpDown52.Value.ToString()

                ' The second-set part labels are hidden in plain mode, as on the other panels.
                Label83.Visible = False
                Label53.Visible = False
                Label152.Visible = False
                Label158.Visible = False
                For Each kata1 In Kata1Forms
                    kata1.Juge7B2()
                    kata1.Juge7R2()
                    kata1.MettreAJourCouleurs7(2)
                    kata1.MettreAJourCouleurs7B(2)

                    kata1.Label9.Text = NumericUpDown32.Value.ToString()
                    kata1.Label67.Text = NumericUpDown35.Value.ToString()
                Next

            ElseIf RadioButton2.Checked = True Then
                ' Double-drop weighted mode writes the same six score labels as the other weighted
                ' branches.
                Label153.Text = NumericUpDown69.Value.ToString()
                Label150.Text = NumericUpDown59.Value.ToString()
                Label152.Text = NumericUpDown60.Value.ToString()
                Label38.Text = NumericUpDown68.Value.ToString()
                Label125.Text = NumericUpDown65.Value.ToString()
                Label158.Text = NumericUpDown66.Value.ToString()

                ' All sixteen dropped-mark labels are refreshed: four per competitor for each mark
                ' set.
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

                ' The part labels become visible for weighted mode.
                Label83.Visible = True
                Label53.Visible = True
                Label152.Visible = True
                Label158.Visible = True
                ' This repeats the double-drop display loop with argument 2 and writes the
                ' weighted scores.
                For Each kata1 In Kata1Forms
                    kata1.Juge7B2()
                    kata1.Juge7techB2()
                    kata1.Juge7R2()
                    kata1.Juge7techR2()
                    kata1.MettreAJourCouleurs7(2)
                    kata1.MettreAJourCouleurs7T(2)
                    kata1.MettreAJourCouleurs7B(2)
                    kata1.MettreAJourCouleurs7TB(2)

                    kata1.Label9.Text = NumericUpDown69.Value.ToString()
                    kata1.Label67.Text = NumericUpDown68.Value.ToString()
                Next
            End If
        End If

        ' Recomputes the combined scores from the weighted parts, so that NumericUpDown69 and
        ' NumericUpDown68 equal the sum of what Label150 with Label152 and Label125 with Label158
        ' show. This runs whenever RadioButton2 is checked, even if no panel button is green,
        ' using whatever the parts already hold.
        If RadioButton2.Checked = True Then
            NumericUpDown69.Value = NumericUpDown59.Value + NumericUpDown60.Value
            ' When a weighted branch above has already run, this assigns the same sum again.
            NumericUpDown68.Value = NumericUpDown65.Value + NumericUpDown66.Value
        End If

    End Sub

End Class
