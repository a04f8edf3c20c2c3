' Colours the score labels on this form from the judging setup chosen on the Kumite form.
' AfficherPanneauRouge reads which judge-count button shows its activated text and which radio
' button is checked, then calls one judging routine followed by matching highlight routines. Each
' highlight routine resets a fixed group of labels to transparent background and yellow text,
' parses every label's text as a number, sorts ascending, and paints the lowest one or two yellow
' and the highest one or two red. Because every call resets its group first, a later call on the
' same labels replaces an earlier one's colouring. Juge3b instead applies a fixed dark blue scheme
' in which only Label57 to Label59 keep white text.
Imports System.Globalization
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports ClosedXML.Excel
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data
Imports System.Drawing.Text
Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ElseIf chain is checked top to bottom and stops at the first match, so the three-judge
    ''' button wins over the five-judge button, which wins over the two seven-judge buttons. If
    ''' neither RadioButton1 nor RadioButton2 is checked, or no button shows its activated text,
    ''' nothing is called and the labels keep their current colours.
    ''' </summary>
    Public Sub AfficherPanneauRouge()
        If Kumite.Button110.Text = "3 Juges activé" And Kumite.RadioButton1.Checked = True Then
            ' Every branch requires the radio button to be checked, so the value passed to the
            ' judging routine is always True.
            Call Juge3f10(Kumite.RadioButton1.Checked)
        ElseIf Kumite.Button110.Text = "3 Juges activé" And Kumite.RadioButton2.Checked = True Then
            Call Juge3avectechf10(Kumite.RadioButton2.Checked)
        ElseIf Kumite.Button111.Text = "5 Juges activé" And Kumite.RadioButton1.Checked = True Then
            Call Juge5f10(Kumite.RadioButton1.Checked)
            Call MettreAJourCouleurs5(1)
        ElseIf Kumite.Button111.Text = "5 Juges activé" And Kumite.RadioButton2.Checked = True Then
            Call Juge5avectechf10(Kumite.RadioButton2.Checked)
            Call MettreAJourCouleurs5(1)
            Call MettreAJourCouleurs5T(1)
        ElseIf Kumite.Button113.Text = "1 pointage le plus élever et 1 le plus bas activé" And Kumite.RadioButton1.Checked = True Then
            Call Juge71f10(Kumite.RadioButton1.Checked)
            Call MettreAJourCouleurs71(1)
        ElseIf Kumite.Button113.Text = "1 pointage le plus élever et 1 le plus bas activé" And Kumite.RadioButton2.Checked = True Then
            ' The Button114 branch calls the same judging routine; the two branches differ only in
            ' the mode given to the highlight calls that follow, 1 here and 2 there.
            Call Juge7avectechf10(Kumite.RadioButton2.Checked)
            Call MettreAJourCouleurs71(1)
            Call MettreAJourCouleurs7T1(1)
        ElseIf Kumite.Button114.Text = "2 pointages les plus élever et 2 les plus bas activé" And Kumite.RadioButton1.Checked = True Then
            Call Juge72f10(Kumite.RadioButton1.Checked)
            Call MettreAJourCouleurs7(2)
        ElseIf Kumite.Button114.Text = "2 pointages les plus élever et 2 les plus bas activé" And Kumite.RadioButton2.Checked = True Then
            Call Juge7avectechf10(Kumite.RadioButton2.Checked)
            Call MettreAJourCouleurs7(2)
            Call MettreAJourCouleurs7T(2)
        End If
    End Sub
    ''' <summary>
    ''' Runs all twelve highlight routines in a fixed order. Among the routines defined here, 5B, 7B
    ''' and 7B1 colour Label53 to Label59, and 5TB, 7TB and 7TB1 colour Label44 to Label50. Each of
    ''' them resets its group before painting, so the final colours of those two groups come from
    ''' 7B1 and 7TB1 with mode 1. If any label text cannot be parsed as a number, the call throws
    ''' and the remaining calls in this list do not run.
    ''' </summary>
    Sub MiseAJourCouleur()
        Call MettreAJourCouleurs5(1)
        Call MettreAJourCouleurs5B(1)
        Call MettreAJourCouleurs5T(1)
        Call MettreAJourCouleurs5TB(1)
        Call MettreAJourCouleurs7(2)
        Call MettreAJourCouleurs71(1)
        Call MettreAJourCouleurs7B(2)
        Call MettreAJourCouleurs7B1(1)
        Call MettreAJourCouleurs7T(2)
        Call MettreAJourCouleurs7T1(1)
        Call MettreAJourCouleurs7TB(2)
        Call MettreAJourCouleurs7TB1(1)
    End Sub
    ''' <summary>
    ''' Highlights the extremes among Label59 to Label53. For example, with texts 8.0, 7.5, 9.0,
    ''' 7.5, 8.5, 6.5 and 8.0 in that label order, the sorted order is Label54, Label58, Label56,
    ''' Label59, Label53, Label55, Label57. Mode 1 paints Label54 yellow and Label57 red. Mode 2
    ''' also paints Label58 yellow and Label55 red.
    ''' </summary>
    Public Sub MettreAJourCouleurs7B1(mode As Integer)
        Dim listeLabels As New List(Of Label) From {
        Me.Label59, Me.Label58, Me.Label57, Me.Label56, Me.Label55, Me.Label54, Me.Label53
    }
        ' The reset runs before parsing, so labels left over from a previous highlight lose their
        ' colour. If parsing then fails, the whole group stays reset.
        For Each lbl In listeLabels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next
        ' Trimming the text and turning a comma into a period lets both "8,5" and "8.5" read as
        ' 8.5 under the invariant culture. Empty or non-numeric text makes Double.Parse throw a
        ' FormatException.
        Dim listeNumerique = listeLabels _
        .Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}) _
        .ToList()
        ' OrderBy is a stable sort, so labels with equal values keep their list order. On a tie,
        ' the label listed first counts as lower. When all values are equal, the first listed
        ' label is painted yellow and the last listed one red.
        Dim listeTriee = listeNumerique.OrderBy(Function(x) x.Value).ToList()

        ' Any mode other than 1 or 2 leaves the group in its reset colours with nothing
        ' highlighted.
        If mode = 1 Then
            ' Seul le plus bas et le plus haut (non cumulés)
            listeTriee.First().Label.BackColor = Color.Yellow
            listeTriee.First().Label.ForeColor = Color.Black

            listeTriee.Last().Label.BackColor = Color.Red
            listeTriee.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Deux plus bas et deux plus hauts
            listeTriee(0).Label.BackColor = Color.Yellow
            listeTriee(0).Label.ForeColor = Color.Black
            listeTriee(1).Label.BackColor = Color.Yellow
            listeTriee(1).Label.ForeColor = Color.Black

            listeTriee(listeTriee.Count - 1).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 1).Label.ForeColor = Color.White
            listeTriee(listeTriee.Count - 2).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Same body as MettreAJourCouleurs7B1 on the same seven labels, so the mode argument alone
    ''' decides whether one or two labels are highlighted at each end.
    ''' </summary>
    Public Sub MettreAJourCouleurs7B(mode As Integer)
        Dim listeLabels As New List(Of Label) From {
        Me.Label59, Me.Label58, Me.Label57, Me.Label56, Me.Label55, Me.Label54, Me.Label53
    }
        For Each lbl In listeLabels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next
        Dim listeNumerique = listeLabels _
        .Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}) _
        .ToList()
        Dim listeTriee = listeNumerique.OrderBy(Function(x) x.Value).ToList()

        If mode = 1 Then
            ' Seul le plus bas et le plus haut (non cumulés)
            listeTriee.First().Label.BackColor = Color.Yellow
            listeTriee.First().Label.ForeColor = Color.Black

            listeTriee.Last().Label.BackColor = Color.Red
            listeTriee.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Deux plus bas et deux plus hauts
            listeTriee(0).Label.BackColor = Color.Yellow
            listeTriee(0).Label.ForeColor = Color.Black
            listeTriee(1).Label.BackColor = Color.Yellow
            listeTriee(1).Label.ForeColor = Color.Black

            listeTriee(listeTriee.Count - 1).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 1).Label.ForeColor = Color.White
            listeTriee(listeTriee.Count - 2).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Five-label version over Label59 to Label55; Label54 and Label53 are neither reset nor parsed
    ''' here. With values 7.0, 8.5, 6.5, 9.0 and 7.5, mode 2 paints Label57 and Label59 yellow and
    ''' Label56 and Label58 red, while Label55 stays transparent with yellow text.
    ''' </summary>
    Public Sub MettreAJourCouleurs5B(mode As Integer)
        Dim listeLabels As New List(Of Label) From {
        Me.Label59, Me.Label58, Me.Label57, Me.Label56, Me.Label55
    }
        For Each lbl In listeLabels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next
        Dim listeNumerique = listeLabels _
        .Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}) _
        .ToList()
        Dim listeTriee = listeNumerique.OrderBy(Function(x) x.Value).ToList()

        If mode = 1 Then
            ' Seul le plus bas et le plus haut (non cumulés)
            listeTriee.First().Label.BackColor = Color.Yellow
            listeTriee.First().Label.ForeColor = Color.Black

            listeTriee.Last().Label.BackColor = Color.Red
            listeTriee.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Deux plus bas et deux plus hauts
            listeTriee(0).Label.BackColor = Color.Yellow
            listeTriee(0).Label.ForeColor = Color.Black
            listeTriee(1).Label.BackColor = Color.Yellow
            listeTriee(1).Label.ForeColor = Color.Black

            ' With exactly five labels, indices 4 and 3 are the same as Count minus 1 and Count
            ' minus 2, so the two highest values get the red background.
            listeTriee(4).Label.BackColor = Color.Red
            listeTriee(4).Label.ForeColor = Color.White
            listeTriee(3).Label.BackColor = Color.Red
            listeTriee(3).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Same logic as MettreAJourCouleurs5B applied to Label50 to Label46, with the same fixed
    ''' indices for the two highest values.
    ''' </summary>
    Public Sub MettreAJourCouleurs5TB(mode As Integer)
        Dim listeLabels As New List(Of Label) From {
        Me.Label50, Me.Label49, Me.Label48, Me.Label47, Me.Label46
    }
        For Each lbl In listeLabels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next
        Dim listeNumerique = listeLabels _
        .Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}) _
        .ToList()
        Dim listeTriee = listeNumerique.OrderBy(Function(x) x.Value).ToList()

        If mode = 1 Then
            ' Seul le plus bas et le plus haut (non cumulés)
            listeTriee.First().Label.BackColor = Color.Yellow
            listeTriee.First().Label.ForeColor = Color.Black

            listeTriee.Last().Label.BackColor = Color.Red
            listeTriee.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Deux plus bas et deux plus hauts
            listeTriee(0).Label.BackColor = Color.Yellow
            listeTriee(0).Label.ForeColor = Color.Black
            listeTriee(1).Label.BackColor = Color.Yellow
            listeTriee(1).Label.ForeColor = Color.Black

            ' Indices 4 and 3 hold the two highest of the five sorted values.
            listeTriee(4).Label.BackColor = Color.Red
            listeTriee(4).Label.ForeColor = Color.White
            listeTriee(3).Label.BackColor = Color.Red
            listeTriee(3).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Seven-label version over Label50 to Label44, using Count-based indices so the two highest
    ''' values are always the last two entries.
    ''' </summary>
    Public Sub MettreAJourCouleurs7TB(mode As Integer)
        Dim listeLabels As New List(Of Label) From {
        Me.Label50, Me.Label49, Me.Label48, Me.Label47, Me.Label46, Me.Label45, Me.Label44
    }
        For Each lbl In listeLabels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next
        Dim listeNumerique = listeLabels _
        .Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}) _
        .ToList()
        Dim listeTriee = listeNumerique.OrderBy(Function(x) x.Value).ToList()

        If mode = 1 Then
            ' Seul le plus bas et le plus haut (non cumulés)
            listeTriee.First().Label.BackColor = Color.Yellow
            listeTriee.First().Label.ForeColor = Color.Black

            listeTriee.Last().Label.BackColor = Color.Red
            listeTriee.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Deux plus bas et deux plus hauts
            listeTriee(0).Label.BackColor = Color.Yellow
            listeTriee(0).Label.ForeColor = Color.Black
            listeTriee(1).Label.BackColor = Color.Yellow
            listeTriee(1).Label.ForeColor = Color.Black

            listeTriee(listeTriee.Count - 1).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 1).Label.ForeColor = Color.White
            listeTriee(listeTriee.Count - 2).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Same body and labels as MettreAJourCouleurs7TB; only the mode argument changes the result.
    ''' </summary>
    Public Sub MettreAJourCouleurs7TB1(mode As Integer)
        Dim listeLabels As New List(Of Label) From {
        Me.Label50, Me.Label49, Me.Label48, Me.Label47, Me.Label46, Me.Label45, Me.Label44
    }
        For Each lbl In listeLabels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next
        Dim listeNumerique = listeLabels _
        .Select(Function(lbl) New With {.Label = lbl, .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)}) _
        .ToList()
        Dim listeTriee = listeNumerique.OrderBy(Function(x) x.Value).ToList()

        If mode = 1 Then
            ' Seul le plus bas et le plus haut (non cumulés)
            listeTriee.First().Label.BackColor = Color.Yellow
            listeTriee.First().Label.ForeColor = Color.Black

            listeTriee.Last().Label.BackColor = Color.Red
            listeTriee.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Deux plus bas et deux plus hauts
            listeTriee(0).Label.BackColor = Color.Yellow
            listeTriee(0).Label.ForeColor = Color.Black
            listeTriee(1).Label.BackColor = Color.Yellow
            listeTriee(1).Label.ForeColor = Color.Black

            listeTriee(listeTriee.Count - 1).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 1).Label.ForeColor = Color.White
            listeTriee(listeTriee.Count - 2).Label.BackColor = Color.Red
            listeTriee(listeTriee.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Applies a fixed scheme in the dark blue colour 0, 0, 30 without parsing anything. Label59 to
    ''' Label57 get white text, and every other label it touches gets dark blue text. Labels whose
    ''' foreground and background are both set to this colour have text drawn in the same colour as
    ''' its background.
    ''' </summary>
    Sub Juge3b()

        ' Only the foreground is set for these labels, so whether their text remains readable
        ' depends on their existing background.
        Label63.ForeColor = Color.FromArgb(0, 0, 30)
        Label62.ForeColor = Color.FromArgb(0, 0, 30)
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        Label43.ForeColor = Color.FromArgb(0, 0, 30)


        ' These three labels keep readable white text on a solid dark blue background. A later
        ' highlight call on this group replaces that background with Transparent.
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)

        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)

        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)

        ' Foreground and background are the same colour from here to Label53, and likewise for
        ' Label44 to Label50 below, so their text does not stand out from the background.
        Label56.ForeColor = Color.FromArgb(0, 0, 30)
        Label56.BackColor = Color.FromArgb(0, 0, 30)

        Label55.ForeColor = Color.FromArgb(0, 0, 30)
        Label55.BackColor = Color.FromArgb(0, 0, 30)

        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)

        Label53.ForeColor = Color.FromArgb(0, 0, 30)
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


End Class
