' Runs the scoring panel of the kumite form. Buttons add blue yuko, waza-ari and ippon points or
' take back a yuko or waza-ari, and other buttons reset one side or the whole bout, while two
' checkbox ladders record the penalties. After a score change each handler puts the signed
' red-minus-blue gap in Label42 and its size in Label43, calls CheckForDiff and sends the new
' score to every form in form2Instances. The name and team boxes copy their text to the
' gagnantRouge/gagnantBleu forms and to the GagnantRougeForms/GagnantBleuForms lists, and several
' handlers end with MettreAJourLigneKumite. Penalty checkboxes set one another, so one assignment
' can run several CheckedChanged handlers in turn.
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Imports System.Windows.Forms.Control

Partial Public Class Kumite
    Inherits Form

    ''' <summary>
    ''' Takes back one blue waza-ari. The Label20 count drops by one and the blue score by its 2
    ''' points, but only when the count is above zero, so removals can never outnumber the waza-ari
    ''' that were given.
    ''' </summary>
    Private Sub Button38_Click_1(sender As Object, e As EventArgs) Handles Button38.Click
        If Label20.Text = 0 Then ' Si pour ne pas etre en negatif
            Label20.Text = 0 'on le remet a 0 
        Else
            Label20.Text = Val(Label20.Text) - 1
            PointageBleu.Text = Val(PointageBleu.Text) - 2
        End If

        ' Label42 keeps the signed gap and Label43 its size. Red 5 and blue 2 give 3 and 3, red 2
        ' and blue 5 give -3 in Label42 and 3 in Label43, and a tie gives 0 in both.
        Label42.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        If Val(Label42.Text) > 0 Then
            Label43.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        Else
            Label43.Text = (Val(PointageBleu.Text) - Val(PointageRouge.Text))
        End If

        CheckForDiff()

        ' Every mirror form first gets the new blue score, then a second pass hands it this
        ' button's Enabled state through Updatepointagebleu.
        For Each frm2 In form2Instances
            frm2.UpdateLabel4(PointageBleu.Text)
        Next
        For Each frm2 In form2Instances
            frm2.Updatepointagebleu(Button38.Enabled)
        Next


    End Sub

    ''' <summary>
    ''' Same undo as Button38 but for a yuko: Label18 and the blue score each drop by 1, and nothing
    ''' changes once Label18 is at zero.
    ''' </summary>
    Private Sub Button37_Click_3(sender As Object, e As EventArgs) Handles Button37.Click
        If Label18.Text = 0 Then ' Si pour ne pas etre en negatif
            Label18.Text = 0 'on le remet a 0 
        Else
            Label18.Text = Val(Label18.Text) - 1
            PointageBleu.Text = Val(PointageBleu.Text) - 1
        End If

        Label42.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        If Val(Label42.Text) > 0 Then
            Label43.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        Else
            Label43.Text = (Val(PointageBleu.Text) - Val(PointageRouge.Text))
        End If

        CheckForDiff()

        For Each frm2 In form2Instances
            frm2.UpdateLabel4(PointageBleu.Text)
        Next

        For Each frm2 In form2Instances
            frm2.Updatepointagebleu(Button37.Enabled)
        Next


    End Sub

    ''' <summary>
    ''' Adds an ippon to blue: one more in the Label22 count and 3 points on the blue score, with no
    ''' upper limit.
    ''' </summary>
    Private Sub Button10_Click_1(sender As Object, e As EventArgs) Handles Button10.Click ' ippon 3
        Label22.Text = Val(Label22.Text) + 1 ' Label qui contient l'ippon
        PointageBleu.Text = Val(PointageBleu.Text) + 3

        Label42.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        If Val(Label42.Text) > 0 Then
            Label43.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        Else
            Label43.Text = (Val(PointageBleu.Text) - Val(PointageRouge.Text))
        End If

        ' The event name and Label27's text (the label later sent as the first value to
        ' Updatetime) are put in the boxes and cleared right after. They hold these values only
        ' between these assignments, and nothing in this handler reads them back.
        TextBox10.Text = "Ippon 3" ' ecrire dans les textbox qui sont relie a excel qui log tout
        TextBox11.Text = Label27.Text


        TextBox10.Text = ""
        TextBox11.Text = ""

        CheckForDiff()

        For Each frm2 In form2Instances
            frm2.UpdateLabel4(PointageBleu.Text)
        Next

    End Sub

    ''' <summary>
    ''' Adds a waza-ari: Label20 goes up by 1 and the blue score by 2. Button38 undoes it.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click ' wazaari 2
        Label20.Text = Val(Label20.Text) + 1
        PointageBleu.Text = Val(PointageBleu.Text) + 2

        Label42.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        If Val(Label42.Text) > 0 Then
            Label43.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        Else
            Label43.Text = (Val(PointageBleu.Text) - Val(PointageRouge.Text))
        End If

        CheckForDiff()


        TextBox10.Text = "Waza-ari 2"
        TextBox11.Text = Label27.Text


        TextBox10.Text = ""
        TextBox11.Text = ""

        For Each frm2 In form2Instances
            frm2.UpdateLabel4(PointageBleu.Text)
        Next
    End Sub

    ''' <summary>
    ''' Adds a yuko: Label18 and the blue score each go up by 1. Button37 undoes it.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button8.Click ' yuko 1
        Label18.Text = Val(Label18.Text) + 1
        PointageBleu.Text = Val(PointageBleu.Text) + 1

        Label42.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        If Val(Label42.Text) > 0 Then
            Label43.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        Else
            Label43.Text = (Val(PointageBleu.Text) - Val(PointageRouge.Text))
        End If

        CheckForDiff()


        TextBox10.Text = "Yuko 1"
        TextBox11.Text = Label27.Text


        TextBox10.Text = ""
        TextBox11.Text = ""

        For Each frm2 In form2Instances
            frm2.UpdateLabel4(PointageBleu.Text)
        Next
    End Sub

    ''' <summary>
    ''' Zeroes the red score and the three red counters. Unlike the scoring buttons, CheckForDiff
    ''' runs before Label42 and Label43 are refreshed, so those labels still hold the old gap while
    ''' it runs. Only the red score is sent to the mirror forms.
    ''' </summary>
    Private Sub MiseaZeroPointageRouge_Click(sender As Object, e As EventArgs) Handles MiseaZeroPointageRouge.Click
        PointageRouge.Text = 0
        Label17.Text = 0
        Label15.Text = 0
        Label13.Text = 0

        CheckForDiff()

        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        Else
            Label43.Text = (Val(PointageBleu.Text) - Val(PointageRouge.Text))
        End If

        For Each frm2 In form2Instances
            frm2.UpdateLabel3(PointageRouge.Text)
        Next

        MettreAJourLigneKumite()

    End Sub


    ''' <summary>
    ''' Each change of the red name goes to gagnantRouge, every mirror form and every
    ''' GagnantRougeForms entry, then MettreAJourLigneKumite runs. Clearing the box on a full reset
    ''' takes this path too.
    ''' </summary>
    Private Sub NomRouge_TextChanged(sender As Object, e As EventArgs) Handles NomRouge.TextChanged
        gagnantRouge.Label4.Text = NomRouge.Text
        For Each frm2 In form2Instances
            frm2.UpdateLabel1(NomRouge.Text)
        Next

        For Each frm3 In GagnantRougeForms
            frm3.UpdateLabel4(NomRouge.Text)
        Next
        MettreAJourLigneKumite()
    End Sub

    ''' <summary>
    ''' The red team goes to gagnantRouge, the mirror forms and GagnantRougeForms. The last loop
    ''' also sends the blue team from TextBox3 again to every GagnantBleuForms entry. This handler
    ''' does not call MettreAJourLigneKumite.
    ''' </summary>
    Private Sub EquipeRouge_TextChanged(sender As Object, e As EventArgs) Handles EquipeRouge.TextChanged
        gagnantRouge.Label2.Text = EquipeRouge.Text
        For Each frm2 In form2Instances
            frm2.UpdateLabel20(EquipeRouge.Text)
        Next

        For Each frm3 In GagnantRougeForms
            frm3.UpdateLabel2(EquipeRouge.Text)
        Next

        For Each frm4 In GagnantBleuForms
            frm4.UpdateLabel2(TextBox3.Text)
        Next
    End Sub

    ''' <summary>
    ''' Full reset for a new bout: scores, names, counters, penalties, clock and flashing state go
    ''' back to their start, then every mirror form is refreshed. The CheckBox and TextBox
    ''' assignments here run those controls' own handlers, so penalty alarms stop and cleared names
    ''' reach the other forms.
    ''' </summary>
    Private Sub Button32_Click_1(sender As Object, e As EventArgs) Handles Button32.Click ' reinitialiser

        PointageBleu.Text = 0 'etat initial
        PointageRouge.Text = 0

        CheckForDiff()


        Timer3.Stop() 'arete le timer
        Timer4.Stop() ' sinon son prochain tick relance Timer3 et le clignotement
        timerMain.Stop()
        ' MDX's clock state is rebuilt from the settings, minutes from NumericUpDown5 and seconds
        ' from NumericUpDown6, before SetInitialTime runs further down.
        MDX.TickCounter = 0 '0 hr ,0 min, 0 sec
        MDX.MNTE = Val(NumericUpDown5.Text) 'mon reglage de temps
        MDX.Seconds = Val(NumericUpDown6.Text)

        MDX.Milliseconds = "00"
        NomRouge.Text = ""
        EquipeRouge.Text = ""

        'checkbox relie aux penaltie
        CheckBox1.Checked = False
        ' Unchecking CheckBox1 just above already ran its handler, which clears CheckBox2 to
        ' CheckBox5 in turn. A box that is already unchecked raises no CheckedChanged, so no
        ' handler runs a second time.
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False

        'label pointage rouge
        Label13.Text = 0
        Label15.Text = 0
        Label17.Text = 0

        CheckBox13.Checked = False
        CheckBox11.Checked = False
        ' Clearing these boxes runs TextBox4_TextChanged_1 and TextBox3_TextChanged_1, which blank
        ' the blue name and team on the winner and mirror forms.
        TextBox4.Text = ""
        TextBox3.Text = ""

        'label Pointage bleu 

        CheckBox10.Checked = False
        ' As on the red side, unchecking CheckBox10 has already cleared CheckBox9 down to
        ' CheckBox6 through their handlers, which stops Timer7 if CheckBox6 was on.
        CheckBox9.Checked = False
        CheckBox8.Checked = False
        CheckBox7.Checked = False
        CheckBox6.Checked = False

        Label22.Text = 0
        Label20.Text = 0
        Label18.Text = 0

        CheckBox14.Checked = False
        CheckBox12.Checked = False

        'miseazero
        PointageBleu.Text = 0
        ' The blue score and counters were already zeroed above. Label43 is zeroed here, while
        ' Label42 keeps its last value until the next score change or side reset.
        Label18.Text = 0
        Label20.Text = 0
        Label22.Text = 0
        Label43.Text = 0

        SetInitialTime()


        ' alarmeJouee15s, clignotementCount and clignoter go back to their start values and
        ' Timerflash stops, so Label27 and Label28 start the new bout white and visible.
        Label27.ForeColor = Color.White
        Label28.ForeColor = Color.White
        alarmeJouee15s = False
        clignotementCount = 0
        clignoter = False
        Timerflash.Stop()


        Label27.Visible = True
        Label28.Visible = True
        Timer1.Stop() ' arete le timer1 (pour le combat combiner)
        Label5.Visible = True
        Label6.Visible = True
        Button18.Enabled = True ' re active le start combiner 
        Button19.Enabled = True

        Timer13.Stop()
        ' A bout ended on time leaves its winner flashing (Timer11); the new one starts shown.
        Timer11.Stop()
        PointageRouge.Visible = True
        PointageBleu.Visible = True

        ' After SetInitialTime has run, the mirror forms get the zeroed scores and the
        ' Label27/Label28 text. Two more passes then send Button32's Enabled state to
        ' UpdateLabel22Blanc and UpdateLabel23Blanc.
        For Each frm2 In form2Instances
            frm2.UpdateLabel3(PointageRouge.Text)
        Next

        For Each frm2 In form2Instances
            frm2.UpdateLabel4(PointageBleu.Text)
            frm2.Updatetime(Label27.Text, Label28.Text)
        Next

        For Each frm2 In form2Instances
            frm2.UpdateLabel22Blanc(Button32.Enabled)
        Next

        For Each frm2 In form2Instances
            frm2.UpdateLabel23Blanc(Button32.Enabled)
        Next


    End Sub

    ''' <summary>
    ''' Does for the blue name what NomRouge_TextChanged does for red: the text goes to
    ''' gagnantBleu.Label4, every mirror form and every GagnantBleuForms entry, then
    ''' MettreAJourLigneKumite runs.
    ''' </summary>
    Private Sub TextBox4_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        gagnantBleu.Label4.Text = TextBox4.Text
        For Each frm2 In form2Instances
            frm2.UpdateLabel2(TextBox4.Text)
        Next

        For Each frm4 In GagnantBleuForms
            frm4.UpdateLabel4(TextBox4.Text)

        Next
        MettreAJourLigneKumite()
    End Sub

    ''' <summary>
    ''' The blue team goes to gagnantBleu.Label5, to the mirror forms through UpdateLabel21 and to
    ''' each GagnantBleuForms entry through UpdateLabel2. EquipeRouge_TextChanged sends that same
    ''' call again.
    ''' </summary>
    Private Sub TextBox3_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        gagnantBleu.Label5.Text = TextBox3.Text
        For Each frm2 In form2Instances
            frm2.UpdateLabel21(TextBox3.Text)
        Next

        For Each frm4 In GagnantBleuForms
            frm4.UpdateLabel2(TextBox3.Text)

        Next
        MettreAJourLigneKumite()
    End Sub

    ''' <summary>
    ''' CheckBox1 to CheckBox5 form a ladder: checking a box checks every lower one, and unchecking
    ''' a box unchecks every higher one. When changed only through these handlers, the checked boxes
    ''' always form a run that starts at CheckBox1. For example, unchecking CheckBox1 with boxes 1
    ''' to 3 on clears CheckBox2, whose handler clears CheckBox3, and each box sends its own False
    ''' update.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then

            For Each frm2 In form2Instances
                frm2.UpdateLabel11(CheckBox1.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel11False(CheckBox1.Checked)
            Next

            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False

        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox1.Checked = True
            For Each frm2 In form2Instances
                frm2.UpdateLabel12(CheckBox2.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel12False(CheckBox2.Checked)
            Next

            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False

        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            ' Lower levels are checked first, each running its own handler. The mirror forms
            ' therefore get any newly checked levels in rising order before UpdateLabel13.
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            For Each frm2 In form2Instances
                frm2.UpdateLabel13(CheckBox3.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel13False(CheckBox3.Checked)
            Next

            CheckBox4.Checked = False
            CheckBox5.Checked = False

        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            CheckBox3.Checked = True
            ' Reaching this level also sets this form's blue score color back to blue.
            PointageBleu.ForeColor = Color.Blue
            For Each frm2 In form2Instances
                frm2.UpdateLabel14(CheckBox4.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel14False(CheckBox4.Checked)
            Next

            CheckBox5.Checked = False

        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            CheckBox3.Checked = True
            CheckBox4.Checked = True
            For Each frm2 In form2Instances
                frm2.UpdateLabel15(CheckBox5.Checked)
            Next
            ' While isLoading is set, the level is restored without the end sound or Timer5, yet
            ' alarmeActive is still set to True.
            If Not isLoading Then

                EndSoundPlayer.Play()
            End If
            alarmeActive = True
            If Not isLoading Then
                Timer5.Start()
            End If

        Else

            Timer5.Stop() ' arrete le son et le flash
            For Each frm2 In form2Instances
                frm2.UpdateLabel15False(CheckBox5.Checked)
            Next
            ' The blue score color is reset on this form and on every mirror form that is not yet
            ' disposed, and flashState2 is cleared as well.
            For Each frm2 In form2Instances
                If Not frm2.IsDisposed Then
                    frm2.PointageBleu.ForeColor = Color.Blue
                End If
            Next

            flashState2 = False
            PointageBleu.ForeColor = Color.Blue


        End If
    End Sub

    ''' <summary>
    ''' CheckBox10 down to CheckBox6 are the same ladder for the other side. CheckBox6 is the top
    ''' level, which plays the sound and starts Timer7.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then
            For Each frm2 In form2Instances
                frm2.UpdateLabel19(CheckBox10.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel19False(CheckBox10.Checked)
            Next
            CheckBox9.Checked = False
            CheckBox8.Checked = False
            CheckBox7.Checked = False
            CheckBox6.Checked = False

        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            CheckBox10.Checked = True
            For Each frm2 In form2Instances
                frm2.UpdateLabel18(CheckBox9.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel18False(CheckBox9.Checked)
            Next
            CheckBox8.Checked = False
            CheckBox7.Checked = False
            CheckBox6.Checked = False

        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            CheckBox10.Checked = True
            CheckBox9.Checked = True
            For Each frm2 In form2Instances
                frm2.UpdateLabel17(CheckBox8.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel17False(CheckBox8.Checked)
            Next
            CheckBox7.Checked = False
            CheckBox6.Checked = False

        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckBox10.Checked = True
            CheckBox9.Checked = True
            CheckBox8.Checked = True
            For Each frm2 In form2Instances
                frm2.UpdateLabel16(CheckBox7.Checked)
            Next
        Else

            For Each frm2 In form2Instances
                frm2.UpdateLabel16False(CheckBox7.Checked)
            Next
            CheckBox6.Checked = False

        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            CheckBox10.Checked = True
            CheckBox9.Checked = True
            CheckBox8.Checked = True
            CheckBox7.Checked = True
            For Each frm2 In form2Instances
                frm2.UpdateLabel6(CheckBox6.Checked)
            Next
            ' As with CheckBox5, loading restores this level silently but still sets alarmeActive.
            If Not isLoading Then

                EndSoundPlayer.Play()
            End If
            alarmeActive = True
            If Not isLoading Then
                Timer7.Start()
            End If
        Else

            Timer7.Stop() ' arrete le son et le flash
            For Each frm2 In form2Instances
                frm2.UpdateLabel6False(CheckBox6.Checked)
            Next

            ' With Timer7 stopped, the red score color is reset on this form and on each
            ' undisposed mirror form, and flashState3 is cleared.
            For Each frm2 In form2Instances
                If Not frm2.IsDisposed Then
                    frm2.PointageRouge.ForeColor = Color.Red
                End If
            Next

            flashState3 = False
            PointageRouge.ForeColor = Color.Red


        End If
    End Sub

    ''' <summary>
    ''' Unchecking CheckBox1 clears the rest through its handler. The later lines change nothing
    ''' unless a box was still checked.
    ''' </summary>
    Private Sub EffacerPenaliteRouge_Click(sender As Object, e As EventArgs) Handles EffacerPenaliteRouge.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False

    End Sub

    ''' <summary>
    ''' CheckBox11 and CheckBox13 are single switches with no ladder: each state is only passed on
    ''' to the mirror forms.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked Then
            For Each frm2 In form2Instances
                frm2.UpdateLabel25(CheckBox11.Checked)
            Next
        Else
            For Each frm2 In form2Instances
                frm2.UpdateLabel25false(CheckBox11.Checked)
            Next

        End If
    End Sub

    Private Sub CheckBox13_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked Then
            For Each frm2 In form2Instances
                frm2.UpdateLabel26(CheckBox13.Checked)
            Next
        Else
            For Each frm2 In form2Instances
                frm2.UpdateLabel26false(CheckBox13.Checked)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Blue-side reset: zeroes the blue score and its yuko, waza-ari and ippon counters and calls
    ''' CheckForDiff before Label42 and Label43 are refreshed. Only the blue score is sent to the
    ''' mirror forms.
    ''' </summary>
    Private Sub Button31_Click_1(sender As Object, e As EventArgs) Handles Button31.Click
        PointageBleu.Text = 0 'etat initial

        Label18.Text = 0
        Label20.Text = 0
        Label22.Text = 0
        CheckForDiff()

        Label42.Text = Val(PointageRouge.Text) - Val(PointageBleu.Text)
        If Val(Label42.Text) > 0 Then
            Label43.Text = (Val(PointageRouge.Text) - Val(PointageBleu.Text))
        Else
            Label43.Text = (Val(PointageBleu.Text) - Val(PointageRouge.Text))
        End If

        For Each frm2 In form2Instances
            frm2.UpdateLabel4(PointageBleu.Text)
        Next
    End Sub

    ''' <summary>
    ''' Clears the CheckBox10 ladder. The first assignment already runs through the others'
    ''' handlers, which stops Timer7 if CheckBox6 was checked.
    ''' </summary>
    Private Sub Button16_Click_1(sender As Object, e As EventArgs) Handles Button16.Click
        CheckBox10.Checked = False
        CheckBox9.Checked = False
        CheckBox8.Checked = False
        CheckBox7.Checked = False
        CheckBox6.Checked = False
    End Sub
End Class
