' Pushes scores and state from other forms onto this form's labels and picture boxes, and
' recolours, shows or hides fixed groups of labels. Most members only assign Text, colour or
' Visible, so whichever call runs last decides what is on screen. AfficherPanneauBleu reads the
' mode chosen on the Kumite form from its button captions and RadioButton1/RadioButton2, then runs
' one label-group setup and one or two colour updates. CouleurGagnant also reads Kumite, from
' Label131, to mark Label9 or Label67. UpdateLabel9, UpdateLabel67 and the Pointage methods write
' those same two labels. StartFlashing and the TimerFlash10 tick share flashState1 to blink
' Label22 and Label23.
Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Current on/off phase of the Label22/Label23 blink. StartFlashing resets it to False, and
    ''' each TimerFlash10 tick inverts it and copies it to both labels' Visible.
    ''' </summary>
    Private flashState1 As Boolean

    ''' <summary>
    ''' Recolours the label group without touching Visible or Text: Label60–63 become yellow,
    ''' Label53–59 white on the RGB(0,0,30) navy, and the rest get navy text. Labels that also get a
    ''' navy back colour end up with text the same colour as their background until another method
    ''' recolours them.
    ''' </summary>
    Public Sub Juge7B1()
        Label63.ForeColor = Color.Yellow
        Label62.ForeColor = Color.Yellow
        Label61.ForeColor = Color.Yellow
        Label60.ForeColor = Color.Yellow
        ' Only ForeColor is set for Label43, and likewise below for Label42, Label41 and Label51,
        ' so their back colour stays whatever it was before this call.
        Label43.ForeColor = Color.FromArgb(0, 0, 30)
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.ForeColor = Color.White
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.ForeColor = Color.White
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)
        Label41.ForeColor = Color.FromArgb(0, 0, 30)

        Label51.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.ForeColor = Color.FromArgb(0, 0, 30)
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.ForeColor = Color.FromArgb(0, 0, 30)
        Label48.BackColor = Color.FromArgb(0, 0, 30)

    End Sub

    ''' <summary>
    ''' Same colour reset as Juge7B1, and also sets Visible on every label it touches to isVisible.
    ''' AfficherPanneauBleu only calls it inside a branch where RadioButton1.Checked is True, so
    ''' from there it always shows the panel.
    ''' </summary>
    Public Sub Juge71f10b(isVisible As Boolean)
        ' Visible and colours are set together for each label. A label hidden by isVisible False
        ' still gets the colour reset and shows with it once it is made visible again.
        Label63.Visible = isVisible
        Label63.ForeColor = Color.Yellow
        Label62.Visible = isVisible
        Label62.ForeColor = Color.Yellow
        Label61.Visible = isVisible
        Label61.ForeColor = Color.Yellow
        Label60.Visible = isVisible
        Label60.ForeColor = Color.Yellow
        Label43.Visible = isVisible
        Label43.ForeColor = Color.FromArgb(0, 0, 30)
        Label59.Visible = isVisible
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.Visible = isVisible
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.Visible = isVisible
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.Visible = isVisible
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.Visible = isVisible
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.Visible = isVisible
        Label54.ForeColor = Color.White
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.Visible = isVisible
        Label53.ForeColor = Color.White
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        ' With isVisible True these labels become visible with navy text, and Label44–50 also get
        ' a navy back colour, so their text matches their background.
        Label42.Visible = isVisible
        Label42.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.Visible = isVisible
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.Visible = isVisible
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.Visible = isVisible
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.Visible = isVisible
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)
        Label41.Visible = isVisible
        Label41.ForeColor = Color.FromArgb(0, 0, 30)

        Label51.Visible = isVisible
        Label51.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.Visible = isVisible
        Label50.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.Visible = isVisible
        Label49.ForeColor = Color.FromArgb(0, 0, 30)
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.Visible = isVisible
        Label48.ForeColor = Color.FromArgb(0, 0, 30)
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub

    ''' <summary>
    ''' Makes exactly the same assignments as Juge7B1, in the same order. A change to the group's
    ''' colours must be repeated here, in Juge7B1, Juge71f10b and Juge72f10b to keep the four in
    ''' step.
    ''' </summary>
    Public Sub Juge7B2()
        Label63.ForeColor = Color.Yellow
        Label62.ForeColor = Color.Yellow
        Label61.ForeColor = Color.Yellow
        Label60.ForeColor = Color.Yellow
        Label43.ForeColor = Color.FromArgb(0, 0, 30)
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.ForeColor = Color.White
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.ForeColor = Color.White
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)
        Label41.ForeColor = Color.FromArgb(0, 0, 30)

        Label51.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.ForeColor = Color.FromArgb(0, 0, 30)
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.ForeColor = Color.FromArgb(0, 0, 30)
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub

    ''' <summary>
    ''' Shows Panel6, Panel7 and both Label9 and Label67. If CouleurGagnant has already hidden one
    ''' of those labels and cleared its text, this makes it visible again with empty text.
    ''' </summary>
    Public Sub Pointagevisible(isVisible As Boolean)
        Panel6.Visible = True
        Panel7.Visible = True
        Label9.Visible = True
        Label67.Visible = True

    End Sub
    ''' <summary>
    ''' Counterpart of Pointagevisible that hides the same four controls. A later CouleurGagnant
    ''' call can make one of Label9/Label67 visible again.
    ''' </summary>
    Public Sub Pointageinvisible(isVisible As Boolean)
        Panel6.Visible = False
        Panel7.Visible = False
        Label9.Visible = False
        Label67.Visible = False
    End Sub
    ''' <summary>
    ''' Same assignments as Juge71f10b. AfficherPanneauBleu calls it only from the
    ''' two-highest/two-lowest branch with RadioButton1 checked, so from there isVisible is True and
    ''' the whole group is shown.
    ''' </summary>
    Public Sub Juge72f10b(isVisible As Boolean)
        Label63.Visible = isVisible
        Label63.ForeColor = Color.Yellow
        Label62.Visible = isVisible
        Label62.ForeColor = Color.Yellow
        Label61.Visible = isVisible
        Label61.ForeColor = Color.Yellow
        Label60.Visible = isVisible
        Label60.ForeColor = Color.Yellow
        Label43.Visible = isVisible
        Label43.ForeColor = Color.FromArgb(0, 0, 30)
        Label59.Visible = isVisible
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.Visible = isVisible
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.Visible = isVisible
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.Visible = isVisible
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.Visible = isVisible
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.Visible = isVisible
        Label54.ForeColor = Color.White
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.Visible = isVisible
        Label53.ForeColor = Color.White
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.Visible = isVisible
        Label42.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.Visible = isVisible
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.Visible = isVisible
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.Visible = isVisible
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.Visible = isVisible
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)
        Label41.Visible = isVisible
        Label41.ForeColor = Color.FromArgb(0, 0, 30)

        Label51.Visible = isVisible
        Label51.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.Visible = isVisible
        Label50.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.Visible = isVisible
        Label49.ForeColor = Color.FromArgb(0, 0, 30)
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.Visible = isVisible
        Label48.ForeColor = Color.FromArgb(0, 0, 30)
        Label48.BackColor = Color.FromArgb(0, 0, 30)

    End Sub
    ''' <summary>
    ''' Picks a display layout from the Kumite form: the mode comes from which button caption reads
    ''' as activated, and the variant from RadioButton1 or RadioButton2. Branches are tested in
    ''' order and only the first match runs, so if two buttons both show an activated caption, the
    ''' earlier one in the chain wins. When no caption matches, or neither radio button is checked,
    ''' nothing on this form changes.
    ''' </summary>
    Public Sub AfficherPanneauBleu()
        ' Captions are compared as whole strings, so any change to the wording on Kumite, spelling
        ' and accents included, must be made here too or the branch never matches. And evaluates
        ' both sides, so the caption and the radio button are both read on every test.
        If Kumite.Button110.Text = "3 Juges activé" And Kumite.RadioButton1.Checked = True Then
            ' Checked is necessarily True inside its branch, so every setup call in this chain
            ' receives True.
            Juge3f10b(Kumite.RadioButton1.Checked)
        ElseIf Kumite.Button110.Text = "3 Juges activé" And Kumite.RadioButton2.Checked = True Then
            Juge3avectechf10b(Kumite.RadioButton2.Checked)
        ElseIf Kumite.Button111.Text = "5 Juges activé" And Kumite.RadioButton1.Checked = True Then
            Juge5f10b(Kumite.RadioButton1.Checked)

            ' The five-judge layouts call the colour update with 1. The RadioButton2 variant adds
            ' a second call to MettreAJourCouleurs5TB with the same argument.
            MettreAJourCouleurs5B(1)
        ElseIf Kumite.Button111.Text = "5 Juges activé" And Kumite.RadioButton2.Checked = True Then
            Juge5avectechf10b(Kumite.RadioButton2.Checked)

            MettreAJourCouleurs5B(1)
            MettreAJourCouleurs5TB(1)
        ElseIf Kumite.Button113.Text = "1 pointage le plus élever et 1 le plus bas activé" And Kumite.RadioButton1.Checked = True Then
            ' The single highest/lowest mode uses Juge71f10b, while the double mode below uses
            ' Juge72f10b. Both RadioButton2 variants share Juge7avectechf10b.
            Juge71f10b(Kumite.RadioButton1.Checked)
            ' This mode passes 1 to the 7B1/7TB1 colour methods. The double mode passes 2 to the
            ' 7B/7TB methods instead.
            MettreAJourCouleurs7B1(1)
        ElseIf Kumite.Button113.Text = "1 pointage le plus élever et 1 le plus bas activé" And Kumite.RadioButton2.Checked = True Then
            Juge7avectechf10b(Kumite.RadioButton2.Checked)

            MettreAJourCouleurs7B1(1)
            MettreAJourCouleurs7TB1(1)
        ElseIf Kumite.Button114.Text = "2 pointages les plus élever et 2 les plus bas activé" And Kumite.RadioButton1.Checked = True Then
            Juge72f10b(Kumite.RadioButton1.Checked)
            MettreAJourCouleurs7B(2)
        ElseIf Kumite.Button114.Text = "2 pointages les plus élever et 2 les plus bas activé" And Kumite.RadioButton2.Checked = True Then
            ' Reuses the technique setup of the single-drop branch; only the colour calls differ,
            ' with argument 2 and the 7B/7TB methods.
            Juge7avectechf10b(Kumite.RadioButton2.Checked)
            MettreAJourCouleurs7B(2)
            MettreAJourCouleurs7TB(2)
        End If
    End Sub


    ''' <summary>
    ''' Each UpdateLabelN only assigns Text, with no formatting or check, so the caller supplies the
    ''' final string. Colour and visibility of the same labels are set separately by the Juge
    ''' methods, and CouleurGagnant overwrites the text of Label9 and Label67 if it runs afterwards.
    ''' </summary>
    Public Sub UpdateLabel20(Text As String)
        Label20.Text = Text
    End Sub
    Public Sub UpdateLabel3(Text As String)
        Label3.Text = Text
    End Sub
    Public Sub UpdateLabel1(Text As String)
        Label1.Text = Text
    End Sub
    Public Sub UpdateLabel2(Text As String)
        Label2.Text = Text
    End Sub
    Public Sub UpdateLabel6(Text As String)
        Label6.Text = Text
    End Sub
    Public Sub UpdateLabel5(Text As String)
        Label5.Text = Text
    End Sub
    Public Sub UpdateLabel4(Text As String)
        Label4.Text = Text
    End Sub
    Public Sub UpdateLabel9(Text As String)
        Label9.Text = Text
    End Sub
    Public Sub UpdateLabel8(Text As String)
        Label8.Text = Text
    End Sub
    Public Sub UpdateLabel28(Text As String)
        Label28.Text = Text
    End Sub
    Public Sub UpdateLabel18(Text As String)
        Label18.Text = Text
    End Sub
    Public Sub UpdateLabel19(Text As String)
        Label19.Text = Text
    End Sub
    Public Sub UpdateLabel21(Text As String)
        Label21.Text = Text
    End Sub
    Public Sub UpdateLabel24(Text As String)
        Label24.Text = Text
    End Sub
    Public Sub UpdateLabel25(Text As String)
        Label25.Text = Text
    End Sub
    Public Sub UpdateLabel26(Text As String)
        Label26.Text = Text
    End Sub
    Public Sub UpdateLabel27(Text As String)
        Label27.Text = Text
    End Sub
    Public Sub UpdateLabel31(Text As String)
        Label31.Text = Text
    End Sub
    Public Sub UpdateLabel32(Text As String)
        Label32.Text = Text
    End Sub
    Public Sub UpdateLabel33(Text As String)
        Label33.Text = Text
    End Sub
    Public Sub UpdateLabel34(Text As String)
        Label34.Text = Text
    End Sub
    Public Sub UpdateLabel35(Text As String)
        Label35.Text = Text
    End Sub
    Public Sub UpdateLabel36(Text As String)
        Label36.Text = Text
    End Sub
    Public Sub UpdateLabel37(Text As String)
        Label37.Text = Text
    End Sub
    Public Sub UpdateLabel39(Text As String)
        Label39.Text = Text
    End Sub
    Public Sub UpdateLabel40(Text As String)
        Label40.Text = Text
    End Sub
    Public Sub UpdateLabel59(Text As String)
        Label59.Text = Text
    End Sub
    Public Sub UpdateLabel58(Text As String)
        Label58.Text = Text
    End Sub
    Public Sub UpdateLabel57(Text As String)
        Label57.Text = Text
    End Sub
    Public Sub UpdateLabel56(Text As String)
        Label56.Text = Text
    End Sub
    Public Sub UpdateLabel55(Text As String)
        Label55.Text = Text
    End Sub
    Public Sub UpdateLabel54(Text As String)
        Label54.Text = Text
    End Sub
    Public Sub UpdateLabel53(Text As String)
        Label53.Text = Text
    End Sub
    Public Sub UpdateLabel52(Text As String)
        Label52.Text = Text
    End Sub
    Public Sub UpdateLabel50(Text As String)
        Label50.Text = Text
    End Sub
    Public Sub UpdateLabel49(Text As String)
        Label49.Text = Text
    End Sub
    Public Sub UpdateLabel48(Text As String)
        Label48.Text = Text
    End Sub
    Public Sub UpdateLabel47(Text As String)
        Label47.Text = Text
    End Sub
    Public Sub UpdateLabel46(Text As String)
        Label46.Text = Text
    End Sub
    Public Sub UpdateLabel45(Text As String)
        Label45.Text = Text
    End Sub
    Public Sub UpdateLabel44(Text As String)
        Label44.Text = Text
    End Sub
    Public Sub UpdateLabel41(Text As String)
        Label41.Text = Text
    End Sub
    Public Sub UpdateLabel67(Text As String)
        Label67.Text = Text
    End Sub
    Public Sub UpdateLabel42(Text As String)
        Label42.Text = Text
    End Sub
    ''' <summary>
    ''' Stores a clone, so the PictureBox keeps its own copy after the caller disposes or changes
    ''' its image. If the argument is Nothing, the previous image stays in place. The replaced clone
    ''' is disposed.
    ''' </summary>
    Public Sub SetImage1(img As Image)

        If img IsNot Nothing Then
            RemplacerImage(PictureBox3, CType(img.Clone(), Image))
        End If
    End Sub
    ''' <summary>
    ''' Same clone-and-replace behaviour as SetImage1, targeting PictureBox2.
    ''' </summary>
    Public Sub SetImage1r(img As Image)

        If img IsNot Nothing Then
            RemplacerImage(PictureBox2, CType(img.Clone(), Image))
        End If
    End Sub
    ''' <summary>
    ''' Same clone-and-replace behaviour as SetImage1, targeting PictureBox1.
    ''' </summary>
    Public Sub SetImage1b(img As Image)

        If img IsNot Nothing Then
            RemplacerImage(PictureBox1, CType(img.Clone(), Image))
        End If
    End Sub
    ''' <summary>
    ''' Starts the Label22/Label23 blink. Until the first tick, both labels keep their current
    ''' visibility.
    ''' </summary>
    Public Sub StartFlashing()

        ' Reset to False so the first tick flips the phase to True and both labels appear,
        ' whatever phase an earlier run left behind.
        flashState1 = False

        TimerFlash10.Start()
    End Sub

    ''' <summary>
    ''' Both labels share one phase, so they blink together, and one full on-off cycle takes two
    ''' ticks: tick 1 sets True, tick 2 False, tick 3 True.
    ''' </summary>
    Private Sub TimerFlash10_Tick(sender As Object, e As EventArgs) Handles TimerFlash10.Tick
        flashState1 = Not flashState1
        Label22.Visible = flashState1
        Label23.Visible = flashState1
    End Sub
    ''' <summary>
    ''' Reads the winner from Kumite.Label131 and shows "Gagnant(e)" on Label9 for "Rouge" or on
    ''' Label67 for "Bleu", hiding the other label and clearing its text. Trim lets " Rouge " with
    ''' surrounding spaces still match.
    ''' </summary>
    Public Sub CouleurGagnant()
        Dim couleur = Kumite.Label131.Text.Trim()

        If couleur = "Rouge" Then
            Label9.Visible = True
            Label9.Text = "Gagnant(e)"
            Label67.Visible = False
            Label67.Text = ""
        ElseIf couleur = "Bleu" Then
            Label67.Visible = True
            Label67.Text = "Gagnant(e)"
            Label9.Visible = False
            Label9.Text = ""
        Else
            Label9.Visible = False
            Label9.Text = ""
            Label67.Visible = False
            Label67.Text = ""
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
