' Builds the layout and restores the state of a score sheet whose labels hold judges' notes. On
' Load it adds a large label, splits the client area into three stacked panels, and copies the
' ValeurInitiale* strings a caller set before showing the form into the score labels. It then
' picks a branch from which Kumite button is green and which Kumite radio button is checked, runs
' the matching Juge* and MettreAJourCouleurs* routines, and finishes with
' Kumite.MiseAJourCouleurEtCalcul. Shown redoes the panel split and centres Panel6 and Panel7. The
' MettreAJourCouleurs* methods parse the left-side score labels as numbers and highlight the
' lowest and highest.
Imports System.Globalization
Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created in code, not by the designer; it gets its font and position and joins Me.Controls
    ''' only in Load, so it is not on screen before then.
    ''' </summary>
    Private lblAffichage10 As New Label

    ''' <summary>
    ''' The ValeurInitiale* strings must be assigned before the form loads: Load copies them into
    ''' labels once, and nothing else here reads them afterwards.
    ''' </summary>
    Public Property ValeurInitiale As String
    Public Property ValeurInitiale1 As String
    Public Property ValeurInitiale2 As String
    Public Property ValeurInitiale3 As String
    Public Property ValeurInitiale4 As String
    Public Property ValeurInitiale5 As String
    Public Property ValeurInitiale6 As String
    Public Property ValeurInitiale7 As String
    Public Property ValeurInitiale8 As String
    Public Property ValeurInitiale9 As String
    Public Property ValeurInitiale10 As String
    Public Property ValeurInitiale11 As String
    Public Property ValeurInitiale12 As String
    Public Property ValeurInitiale13 As String
    Public Property ValeurInitiale14 As String
    Public Property ValeurInitiale15 As String
    Public Property ValeurInitiale16 As String
    Public Property ValeurInitiale17 As String
    Public Property ValeurInitiale18 As String
    Public Property ValeurInitiale19 As String
    Public Property ValeurInitiale20 As String
    Public Property ValeurInitiale21 As String
    Public Property ValeurInitiale22 As String
    Public Property ValeurInitiale23 As String
    Public Property ValeurInitiale24 As String
    Public Property ValeurInitiale25 As String
    Public Property ValeurInitiale26 As String
    Public Property ValeurInitiale27 As String
    Public Property ValeurInitiale28 As String
    Public Property ValeurInitiale29 As String
    Public Property ValeurInitiale30 As String
    Public Property ValeurInitiale31 As String
    Public Property ValeurInitiale32 As String
    Public Property ValeurInitiale33 As String
    ' Propriétés publiques pour transmettre les valeurs
    Public Property ValeurInitiale40 As String
    Public Property ValeurInitiale41 As String
    ''' <summary>
    ''' The white text colour is applied on every call, including when the label is being hidden.
    ''' </summary>
    Public Sub UpdateLabel23visible(ByVal isVisible As Boolean)
        Label23.Visible = isVisible
        Label23.ForeColor = Color.White
    End Sub
    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Initialiser le Label avec les paramètres nécessaires
        lblAffichage10.AutoSize = True
        ' AutoSize lets the label grow to fit this 20-point bold text at (20, 20).
        lblAffichage10.Font = New Font("Arial", 20, FontStyle.Bold)
        lblAffichage10.Location = New Point(20, 20)
        Me.Controls.Add(lblAffichage10)
        ' Example: with a client height of 500, Panel1 spans 0–200, Panel2 spans 200–400 and
        ' Panel3 gets the remaining 100.
        Dim h As Integer = Me.ClientSize.Height
        Panel1.SetBounds(0, 0, Me.ClientSize.Width, CInt(h * 0.4))
        Panel2.SetBounds(0, Panel1.Bottom, Me.ClientSize.Width, CInt(h * 0.4))
        Panel3.SetBounds(0, Panel2.Bottom, Me.ClientSize.Width, h - (Panel1.Height + Panel2.Height))

        ' Controls.Add takes Label2 and Label4 out of their previous container, so they now sit in
        ' the bottom strip.
        Panel3.Controls.Add(Label2)


        Panel3.Controls.Add(Label4)



        ' Kumite recalculates here, before the labels are filled, and again at the end of
        ' whichever branch below runs.
        Kumite.MiseAJourCouleurEtCalcul()

        ' Mettre à jour les Labels avec les valeurs des propriétés
        ' Button104 ouvre la fenêtre sans ValeurInitiale* : les notes gardent alors leur "0" de départ,
        ' que Double.Parse lit encore (restauration à 5 ou 7 juges ci-dessous, CalculerResultat).
        If ValeurInitiale1 IsNot Nothing Then
            Label39.Text = ValeurInitiale8
            Label40.Text = ValeurInitiale16
            Label24.Text = ValeurInitiale4
            Label25.Text = ValeurInitiale5
            Label26.Text = ValeurInitiale6
            Label27.Text = ValeurInitiale7
            Label18.Text = ValeurInitiale1
            Label19.Text = ValeurInitiale2
            Label21.Text = ValeurInitiale3
            Label31.Text = ValeurInitiale15
            Label32.Text = ValeurInitiale14
            Label33.Text = ValeurInitiale13
            Label34.Text = ValeurInitiale12
            Label35.Text = ValeurInitiale11
            Label36.Text = ValeurInitiale10
            Label37.Text = ValeurInitiale9


            Label59.Text = ValeurInitiale17
            Label58.Text = ValeurInitiale18
            Label57.Text = ValeurInitiale19
            Label56.Text = ValeurInitiale20
            Label55.Text = ValeurInitiale21
            Label54.Text = ValeurInitiale22
            Label53.Text = ValeurInitiale23
            Label42.Text = ValeurInitiale24
            Label50.Text = ValeurInitiale25
            Label49.Text = ValeurInitiale26
            Label48.Text = ValeurInitiale27
            Label47.Text = ValeurInitiale28
            Label46.Text = ValeurInitiale29
            Label45.Text = ValeurInitiale30
            Label44.Text = ValeurInitiale31
            Label41.Text = ValeurInitiale32
            Label9.Text = ValeurInitiale40
            Label67.Text = ValeurInitiale41
        End If

        ' These are hidden after the copy, so Label9 and Label67 still hold ValeurInitiale40 and
        ' 41 in their Text while out of sight.
        Panel6.Visible = False
        Panel7.Visible = False
        Label9.Visible = False
        Label67.Visible = False

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'POUR APPLEL ET DESAPPEL DES SCORES LORSQUE ON REOUVRE UNE FEUILLE APRES AVOIR PASSE UNE CONDITION FALSE
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Kumite.Button110.BackColor = Color.Green Then
            If Kumite.RadioButton1.Checked Then '1
                Juge3b() 'alors on prend les données de la partie droite via AddHandler Cliquable
                Juge3R() ' MAJ PARTIE DROITE APPEL
                Kumite.MiseAJourCouleurEtCalcul()

            ElseIf Kumite.RadioButton2.Checked Then '2
                Juge3b() 'alors on prend les données de la partie droite via AddHandler Cliquable
                Juge3R() ' MAJ PARTIE DROITE APPEL
                Juge3techB()
                Juge3techR()
                Kumite.MiseAJourCouleurEtCalcul()
            End If

            ''()-------------------------5 JUGES-------------------------------------------------------------
        ElseIf Kumite.Button111.BackColor = Color.Green Then
            If Kumite.RadioButton1.Checked Then '1
                'POUR APPEL DESSAPEL SCORES DANS COULEURS LORSQUE LY A QQCH ENREGISTRE
                Juge5B()
                Juge5R()

                ' The colouring parses the current text of Label18 to Label25, so it must follow
                ' the copy above. With every note still "0", the stable sort leaves Label18 yellow
                ' and Label25 red.
                MettreAJourCouleurs5(1)
                MettreAJourCouleurs5B(1)
                Kumite.MiseAJourCouleurEtCalcul()

            ElseIf Kumite.RadioButton2.Checked Then '2
                Juge5B()
                Juge5R()
                Juge5techB()
                Juge5techR()

                MettreAJourCouleurs5(1)
                MettreAJourCouleurs5T(1)
                MettreAJourCouleurs5B(1)
                MettreAJourCouleurs5TB(1)
                Kumite.MiseAJourCouleurEtCalcul()
            End If

            ''()-------------------------7 JUGES 1CENTRAL-------------------------------------------------------------------

        ElseIf Kumite.Button113.BackColor = Color.Green Then
            If Kumite.RadioButton1.Checked Then
                'POUR APPEL DESSAPEL SCORES DANS COULEURS LORSQUE LY A QQCH ENREGISTRE
                Juge7B1()
                Juge7R1()


                ' MettreAJourCouleurs71 uses mode 1 here, marking one lowest and one highest. The
                ' Button114 branch passes 2 to MettreAJourCouleurs7 instead and marks two of each.
                MettreAJourCouleurs71(1)

                MettreAJourCouleurs7B1(1)
                Kumite.MiseAJourCouleurEtCalcul()

            ElseIf Kumite.RadioButton2.Checked Then
                Juge7B1()
                Juge7techB1()
                Juge7R1()
                Juge7techR1()

                MettreAJourCouleurs71(1)
                MettreAJourCouleurs7T1(1)
                MettreAJourCouleurs7B1(1)
                MettreAJourCouleurs7TB1(1)
                Kumite.MiseAJourCouleurEtCalcul()
            End If
        ElseIf Kumite.Button114.BackColor = Color.Green Then
            If Kumite.RadioButton1.Checked Then
                'POUR APPEL DESSAPEL SCORES DANS COULEURS LORSQUE LY A QQCH ENREGISTRE
                Juge7B2()
                Juge7R2()


                ' Mode 2 is used for this seven-judge setup: two lowest in yellow, two highest in
                ' red.
                MettreAJourCouleurs7(2)

                MettreAJourCouleurs7B(2)
                Kumite.MiseAJourCouleurEtCalcul()
            ElseIf Kumite.RadioButton2.Checked Then
                Juge7B2()
                Juge7techB2()
                Juge7R2()
                Juge7techR2()

                'MAJ
                MettreAJourCouleurs7(2)
                MettreAJourCouleurs7T(2)
                MettreAJourCouleurs7B(2)
                MettreAJourCouleurs7TB(2)
                Kumite.MiseAJourCouleurEtCalcul()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shown fires after Load, once the form is displayed, so this layout uses the client size the
    ''' window really ends up with.
    ''' </summary>
    Private Sub Form10_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        RedimensionnerPanels()
    End Sub

    Private Sub RedimensionnerPanels()
        Dim ht As Integer = Me.ClientSize.Height
        Dim lp As Integer = Me.ClientSize.Width
        ' CInt rounds each 40% share. Panel3 takes whatever is left, so the three heights always
        ' add up to the client height. For example, a height of 501 gives 200, 200 and 101.
        Panel1.SetBounds(0, 0, lp, CInt(ht * 0.4))
        Panel2.SetBounds(0, Panel1.Bottom, lp, CInt(ht * 0.4))
        Panel3.SetBounds(0, Panel2.Bottom, lp, ht - (Panel1.Height + Panel2.Height))

        ' Integer division centres each inner panel in its parent. A child wider or taller than
        ' its parent gets a negative offset and is clipped on both sides.
        Panel6.Left = (Panel1.ClientSize.Width - Panel6.Width) \ 2
        Panel6.Top = (Panel1.ClientSize.Height - Panel6.Height) \ 2
        Panel7.Left = (Panel2.ClientSize.Width - Panel7.Width) \ 2
        Panel7.Top = (Panel2.ClientSize.Height - Panel7.Height) \ 2
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------
    'mettre à jour les couleurs 
    Public Sub MettreAJourCouleurs7(ByVal mode As Integer) 'ON PASSE LES ARGUMENTs
        ' The list order decides ties: OrderBy is stable, so among equal notes the one listed
        ' first is treated as lowest and the one listed last as highest.
        Dim labels As List(Of Label) = New List(Of Label) From {Label18, Label19, Label21, Label24, Label25, Label26, Label27}

        ' Each call first clears every label back to yellow text on a transparent background, so
        ' marks from an earlier call never remain.
        For Each lbl In labels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next

        ' A comma is turned into a dot before the invariant parse, so "7,5" and "7.5" both read as
        ' 7.5. Empty or non-numeric text throws FormatException after the reset, leaving every
        ' label unmarked.
        Dim labelsWithValues = labels.Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}).ToList()

        ' Example: notes 8.0, 7.5, 8.5, 7.0, 9.0, 8.0, 7.5 on Label18 to Label27 sort as Label24,
        ' Label19, Label27, Label18, Label26, Label21, Label25. Mode 1 marks Label24 yellow and
        ' Label25 red.
        Dim labelsWithValuesSorted = labelsWithValues.OrderBy(Function(x) x.Value).ToList()
        ' Any mode other than 1 or 2 performs only the reset above.
        If mode = 1 Then
            labelsWithValuesSorted.First().Label.BackColor = Color.Yellow
            ' Black text on yellow keeps the lowest note readable; the default yellow text would
            ' disappear against a yellow background.
            labelsWithValuesSorted.First().Label.ForeColor = Color.Black 'ici avant jaune sur jaune donc illisible
            labelsWithValuesSorted.Last().Label.BackColor = Color.Red
            labelsWithValuesSorted.Last().Label.ForeColor = Color.White
        ElseIf mode = 2 Then
            labelsWithValuesSorted(0).Label.BackColor = Color.Yellow
            labelsWithValuesSorted(0).Label.ForeColor = Color.Black
            labelsWithValuesSorted(1).Label.BackColor = Color.Yellow
            labelsWithValuesSorted(1).Label.ForeColor = Color.Black
            ' In the example above, mode 2 marks Label24 and Label19 yellow and Label25 and
            ' Label21 red. The indexes Count - 1 and Count - 2 are 6 and 5 for these seven labels.
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 1).Label.BackColor = Color.Red
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 1).Label.ForeColor = Color.White
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 2).Label.BackColor = Color.Red
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    '-----------------------FONCTION POUR TOUS LES TECHNIQUES (MAIS QUE PARTIE GAUCHE) SI CESTAVEC LES DECIMALES----------------------------
    Public Sub MettreAJourCouleurs71(ByVal mode As Integer) 'ON PASSE LES ARGUMENTs
        ' Same labels, same parsing and same marking as MettreAJourCouleurs7, so both give
        ' identical results for the same mode.
        Dim labels As List(Of Label) = New List(Of Label) From {Label18, Label19, Label21, Label24, Label25, Label26, Label27}

        For Each lbl In labels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next

        Dim labelsWithValues = labels.Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}).ToList()

        Dim labelsWithValuesSorted = labelsWithValues.OrderBy(Function(x) x.Value).ToList()
        If mode = 1 Then
            labelsWithValuesSorted.First().Label.BackColor = Color.Yellow
            labelsWithValuesSorted.First().Label.ForeColor = Color.Black 'ici avant jaune sur jaune donc illisible
            labelsWithValuesSorted.Last().Label.BackColor = Color.Red
            labelsWithValuesSorted.Last().Label.ForeColor = Color.White
        ElseIf mode = 2 Then
            labelsWithValuesSorted(0).Label.BackColor = Color.Yellow
            labelsWithValuesSorted(0).Label.ForeColor = Color.Black
            labelsWithValuesSorted(1).Label.BackColor = Color.Yellow
            labelsWithValuesSorted(1).Label.ForeColor = Color.Black
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 1).Label.BackColor = Color.Red
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 1).Label.ForeColor = Color.White
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 2).Label.BackColor = Color.Red
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    '---------------------------------------------------------5 JUGES----------------------------------

    Public Sub MettreAJourCouleurs5(ByVal mode As Integer) 'ON PASSE LES ARGUMENTs
        ' Only the first five score labels take part, the count used by the five-judge branch in
        ' Load. Mode 2 marks four of them and leaves only the middle value uncoloured.
        Dim labels As List(Of Label) = New List(Of Label) From {Label18, Label19, Label21, Label24, Label25}

        For Each lbl In labels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next

        Dim labelsWithValues = labels.Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}).ToList()

        Dim labelsWithValuesSorted = labelsWithValues.OrderBy(Function(x) x.Value).ToList()
        ' Example: notes 6, 8, 7, 9, 5 on Label18 to Label25 give Label25 yellow and Label24 red
        ' in mode 1.
        If mode = 1 Then
            labelsWithValuesSorted.First().Label.BackColor = Color.Yellow
            labelsWithValuesSorted.First().Label.ForeColor = Color.Black 'ici avant jaune sur jaune donc illisible
            labelsWithValuesSorted.Last().Label.BackColor = Color.Red
            labelsWithValuesSorted.Last().Label.ForeColor = Color.White
        ElseIf mode = 2 Then
            labelsWithValuesSorted(0).Label.BackColor = Color.Yellow
            labelsWithValuesSorted(0).Label.ForeColor = Color.Black
            labelsWithValuesSorted(1).Label.BackColor = Color.Yellow
            labelsWithValuesSorted(1).Label.ForeColor = Color.Black
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 1).Label.BackColor = Color.Red
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 1).Label.ForeColor = Color.White
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 2).Label.BackColor = Color.Red
            labelsWithValuesSorted(labelsWithValuesSorted.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
End Class
