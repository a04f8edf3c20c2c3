' Partial Form10 code that restyles fixed groups of labels on the form. The MettreAJourCouleurs
' methods read numbers from five or seven score labels and reset their colors. They then highlight
' the lowest values with a yellow background and black text, and the highest with a red background
' and white text. The Juge methods apply fixed colour schemes built on the dark red
' Color.FromArgb(80, 0, 0); the f10 variants also set Visible on every label they touch. Both
' families write to Label31 through Label37, so whichever runs last decides those labels' colours.
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Media
Imports System.Net.WebRequestMethods
Imports BunifuAnimatorNS
Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Highlights the extremes among five score labels: mode 1 marks one lowest and one highest,
    ''' mode 2 marks two of each. Any other mode only resets the colours.
    ''' </summary>
    Public Sub MettreAJourCouleurs5T(mode As Integer)
        ' With equal values the stable OrderBy keeps this list order, so an earlier label counts
        ' as lower than a later one with the same value.
        Dim labels As New List(Of Label) From {Label37, Label36, Label35, Label34, Label33}

        ' The reset comes first so that a label highlighted on an earlier call goes back to plain
        ' yellow text when it is no longer an extreme.
        For Each lbl In labels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next

        ' Swapping a comma for a dot and parsing with the invariant culture accepts both "8,5" and
        ' "8.5". Empty or non-numeric text makes Double.Parse throw after the reset loop has
        ' already run, so the labels are left reset but unhighlighted.
        Dim valeursLabels = labels.Select(Function(lbl) New With {
        .Label = lbl,
        .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)
    }).ToList()

        ' Ascending sort. Example: Label37=7.0, Label36=8.5, Label35=6.5, Label34=9.0, Label33=8.0
        ' gives Label35, Label37, Label33, Label36, Label34. Mode 1 then marks Label35 yellow and
        ' Label34 red; mode 2 also marks Label37 yellow and Label36 red.
        Dim sorted = valeursLabels.OrderBy(Function(x) x.Value).ToList()

        If mode = 1 Then
            ' Mode 1: Premier et dernier
            sorted.First().Label.BackColor = Color.Yellow
            sorted.First().Label.ForeColor = Color.Black

            sorted.Last().Label.BackColor = Color.Red
            sorted.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Mode 2: 2 premiers et 2 derniers
            sorted(0).Label.BackColor = Color.Yellow
            sorted(0).Label.ForeColor = Color.Black

            sorted(1).Label.BackColor = Color.Yellow
            sorted(1).Label.ForeColor = Color.Black

            sorted(sorted.Count - 1).Label.BackColor = Color.Red
            sorted(sorted.Count - 1).Label.ForeColor = Color.White

            sorted(sorted.Count - 2).Label.BackColor = Color.Red
            sorted(sorted.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Same algorithm as MettreAJourCouleurs5T but over seven labels, adding Label32 and Label31.
    ''' In mode 2 the three middle values stay plain.
    ''' </summary>
    Public Sub MettreAJourCouleurs7T(mode As Integer)
        Dim labels As New List(Of Label) From {Label37, Label36, Label35, Label34, Label33, Label32, Label31}

        For Each lbl In labels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next

        ' Every one of the seven labels must hold a parseable number, including Label32 and
        ' Label31, or the parse throws here.
        Dim valeursLabels = labels.Select(Function(lbl) New With {
        .Label = lbl,
        .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)
    }).ToList()

        ' Example with seven values 5, 6, 7, 8, 9, 10, 11: mode 1 marks 5 and 11, and mode 2 marks
        ' 5, 6, 10 and 11, leaving 7, 8 and 9 plain.
        Dim sorted = valeursLabels.OrderBy(Function(x) x.Value).ToList()

        If mode = 1 Then
            ' Mode 1: Premier et dernier
            sorted.First().Label.BackColor = Color.Yellow
            sorted.First().Label.ForeColor = Color.Black

            sorted.Last().Label.BackColor = Color.Red
            sorted.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Mode 2: 2 premiers et 2 derniers
            sorted(0).Label.BackColor = Color.Yellow
            sorted(0).Label.ForeColor = Color.Black

            sorted(1).Label.BackColor = Color.Yellow
            sorted(1).Label.ForeColor = Color.Black

            sorted(sorted.Count - 1).Label.BackColor = Color.Red
            sorted(sorted.Count - 1).Label.ForeColor = Color.White

            sorted(sorted.Count - 2).Label.BackColor = Color.Red
            sorted(sorted.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Its body matches MettreAJourCouleurs7T line for line. The two are separate copies, so an
    ''' edit to one does not reach the other.
    ''' </summary>
    Public Sub MettreAJourCouleurs7T1(mode As Integer)
        Dim labels As New List(Of Label) From {Label37, Label36, Label35, Label34, Label33, Label32, Label31}

        For Each lbl In labels
            lbl.BackColor = Color.Transparent
            lbl.ForeColor = Color.Yellow
        Next

        Dim valeursLabels = labels.Select(Function(lbl) New With {
        .Label = lbl,
        .Value = Double.Parse(lbl.Text.Trim().Replace(",", "."), CultureInfo.InvariantCulture)
    }).ToList()

        Dim sorted = valeursLabels.OrderBy(Function(x) x.Value).ToList()

        ' Mode 1 and mode 2 behave exactly as in MettreAJourCouleurs7T. Any other mode only resets
        ' the colours.
        If mode = 1 Then
            ' Mode 1: Premier et dernier
            sorted.First().Label.BackColor = Color.Yellow
            sorted.First().Label.ForeColor = Color.Black

            sorted.Last().Label.BackColor = Color.Red
            sorted.Last().Label.ForeColor = Color.White

        ElseIf mode = 2 Then
            ' Mode 2: 2 premiers et 2 derniers
            sorted(0).Label.BackColor = Color.Yellow
            sorted(0).Label.ForeColor = Color.Black

            sorted(1).Label.BackColor = Color.Yellow
            sorted(1).Label.ForeColor = Color.Black

            sorted(sorted.Count - 1).Label.BackColor = Color.Red
            sorted(sorted.Count - 1).Label.ForeColor = Color.White

            sorted(sorted.Count - 2).Label.BackColor = Color.Red
            sorted(sorted.Count - 2).Label.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides Label14 and sets its text to Color.FromArgb(60, 0, 0), a different shade from
    ''' the 80, 0, 0 used by the Juge methods.
    ''' </summary>
    Public Sub UpdateLabel14visible(ByVal isVisible As Boolean)
        Label14.Visible = isVisible
        Label14.ForeColor = Color.FromArgb(60, 0, 0)
    End Sub
    ''' <summary>
    ''' Fixed scheme with no Visible change. Label18, Label19 and Label21 get white text on dark
    ''' red. All other listed labels get dark red text. Where the background is also set to dark red
    ''' (Label24 to Label27, Label31 to Label37), the text cannot be seen. Label14 to Label17,
    ''' Label30, Label38, Label39 and Label40 keep their existing background.
    ''' </summary>
    Public Sub Juge3R()
        Label14.ForeColor = Color.FromArgb(80, 0, 0)
        Label15.ForeColor = Color.FromArgb(80, 0, 0)
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.ForeColor = Color.FromArgb(80, 0, 0)

        Label38.ForeColor = Color.FromArgb(80, 0, 0)

        ' Only these three labels have text that stays readable under this scheme.
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.ForeColor = Color.FromArgb(80, 0, 0)
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.FromArgb(80, 0, 0)
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.ForeColor = Color.FromArgb(80, 0, 0)
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.ForeColor = Color.FromArgb(80, 0, 0)
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.ForeColor = Color.FromArgb(80, 0, 0)

        Label34.ForeColor = Color.FromArgb(80, 0, 0)
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.ForeColor = Color.FromArgb(80, 0, 0)
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.ForeColor = Color.FromArgb(80, 0, 0)
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.ForeColor = Color.FromArgb(80, 0, 0)
        Label31.BackColor = Color.FromArgb(80, 0, 0)
        Label40.ForeColor = Color.FromArgb(80, 0, 0)
        Label30.ForeColor = Color.FromArgb(80, 0, 0)

        ' This overwrites any highlight that a MettreAJourCouleurs method left on Label35 to
        ' Label37.
        Label37.ForeColor = Color.FromArgb(80, 0, 0)
        Label37.BackColor = Color.FromArgb(80, 0, 0)
        Label36.ForeColor = Color.FromArgb(80, 0, 0)
        Label36.BackColor = Color.FromArgb(80, 0, 0)
        Label35.ForeColor = Color.FromArgb(80, 0, 0)
        Label35.BackColor = Color.FromArgb(80, 0, 0)
    End Sub
    ''' <summary>
    ''' Applies the same colours as Juge3R and also sets Visible to the flag on each of those
    ''' labels. Colours are applied even when hiding, so a later call with True shows them already
    ''' styled.
    ''' </summary>
    Public Sub Juge3f10(ByVal isVisible As Boolean)
        Label14.Visible = isVisible
        Label14.ForeColor = Color.FromArgb(80, 0, 0)
        Label15.Visible = isVisible
        Label15.ForeColor = Color.FromArgb(80, 0, 0)
        Label16.Visible = isVisible
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.Visible = isVisible
        Label17.ForeColor = Color.FromArgb(80, 0, 0)
        Label38.Visible = isVisible
        Label38.ForeColor = Color.FromArgb(80, 0, 0)
        Label18.Visible = isVisible
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.Visible = isVisible
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.Visible = isVisible
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.Visible = isVisible
        Label24.ForeColor = Color.FromArgb(80, 0, 0)
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.Visible = isVisible
        Label25.ForeColor = Color.FromArgb(80, 0, 0)
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.Visible = isVisible
        Label26.ForeColor = Color.FromArgb(80, 0, 0)
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.Visible = isVisible
        Label27.ForeColor = Color.FromArgb(80, 0, 0)
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.Visible = isVisible
        Label39.ForeColor = Color.FromArgb(80, 0, 0)
        Label34.Visible = isVisible
        Label34.ForeColor = Color.FromArgb(80, 0, 0)
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.Visible = isVisible
        Label33.ForeColor = Color.FromArgb(80, 0, 0)
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.Visible = isVisible
        Label32.ForeColor = Color.FromArgb(80, 0, 0)
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.Visible = isVisible
        Label31.ForeColor = Color.FromArgb(80, 0, 0)
        Label31.BackColor = Color.FromArgb(80, 0, 0)
        Label40.Visible = isVisible
        Label40.ForeColor = Color.FromArgb(80, 0, 0)
        Label30.Visible = isVisible
        Label30.ForeColor = Color.FromArgb(80, 0, 0)
        Label37.Visible = isVisible
        Label37.ForeColor = Color.FromArgb(80, 0, 0)
        Label37.BackColor = Color.FromArgb(80, 0, 0)
        Label36.Visible = isVisible
        Label36.ForeColor = Color.FromArgb(80, 0, 0)
        Label36.BackColor = Color.FromArgb(80, 0, 0)
        Label35.Visible = isVisible
        Label35.ForeColor = Color.FromArgb(80, 0, 0)
        Label35.BackColor = Color.FromArgb(80, 0, 0)
    End Sub
    ''' <summary>
    ''' Same layout as Juge3R, but Label38 and Label30 get yellow text. Label39, Label40 and Label35
    ''' to Label37 get white text, so Label35 to Label37 become readable on their dark red
    ''' background. Label31 to Label34 still have dark red text on dark red.
    ''' </summary>
    Public Sub Juge3techR()
        Label14.ForeColor = Color.FromArgb(80, 0, 0)
        Label15.ForeColor = Color.FromArgb(80, 0, 0)
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.ForeColor = Color.FromArgb(80, 0, 0)
        ' Yellow text here, whereas Juge3R uses dark red text on this label.
        Label38.ForeColor = Color.Yellow
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.ForeColor = Color.FromArgb(80, 0, 0)
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.FromArgb(80, 0, 0)
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.ForeColor = Color.FromArgb(80, 0, 0)
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.ForeColor = Color.FromArgb(80, 0, 0)
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.ForeColor = Color.White
        Label34.ForeColor = Color.FromArgb(80, 0, 0)
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.ForeColor = Color.FromArgb(80, 0, 0)
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.ForeColor = Color.FromArgb(80, 0, 0)
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.ForeColor = Color.FromArgb(80, 0, 0)
        Label31.BackColor = Color.FromArgb(80, 0, 0)
        ' White text here, whereas Juge3R uses dark red text on Label40 and Label39.
        Label40.ForeColor = Color.White
        Label30.ForeColor = Color.Yellow
        Label37.ForeColor = Color.White
        Label37.BackColor = Color.FromArgb(80, 0, 0)
        Label36.ForeColor = Color.White
        Label36.BackColor = Color.FromArgb(80, 0, 0)
        Label35.ForeColor = Color.White
        Label35.BackColor = Color.FromArgb(80, 0, 0)
    End Sub
    ''' <summary>
    ''' Juge3techR colours combined with a Visible change on every label listed. Passing False hides
    ''' the labels but still applies the colours.
    ''' </summary>
    Public Sub Juge3avectechf10(ByVal isVisible As Boolean)
        Label14.Visible = isVisible
        Label14.ForeColor = Color.FromArgb(80, 0, 0)
        Label15.Visible = isVisible
        Label15.ForeColor = Color.FromArgb(80, 0, 0)
        Label16.Visible = isVisible
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.Visible = isVisible
        Label17.ForeColor = Color.FromArgb(80, 0, 0)
        Label38.Visible = isVisible
        ' Yellow like in Juge3techR. Keep this in step with that method when changing the scheme.
        Label38.ForeColor = Color.Yellow
        Label18.Visible = isVisible
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.Visible = isVisible
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.Visible = isVisible
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.Visible = isVisible
        Label24.ForeColor = Color.FromArgb(80, 0, 0)
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.Visible = isVisible
        Label25.ForeColor = Color.FromArgb(80, 0, 0)
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.Visible = isVisible
        Label26.ForeColor = Color.FromArgb(80, 0, 0)
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.Visible = isVisible
        Label27.ForeColor = Color.FromArgb(80, 0, 0)
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.Visible = isVisible
        Label39.ForeColor = Color.White
        Label34.Visible = isVisible
        Label34.ForeColor = Color.FromArgb(80, 0, 0)
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.Visible = isVisible
        Label33.ForeColor = Color.FromArgb(80, 0, 0)
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.Visible = isVisible
        Label32.ForeColor = Color.FromArgb(80, 0, 0)
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.Visible = isVisible
        Label31.ForeColor = Color.FromArgb(80, 0, 0)
        Label31.BackColor = Color.FromArgb(80, 0, 0)
        Label40.Visible = isVisible
        Label40.ForeColor = Color.White
        Label30.Visible = isVisible
        Label30.ForeColor = Color.Yellow
        Label37.Visible = isVisible
        Label37.ForeColor = Color.White
        Label37.BackColor = Color.FromArgb(80, 0, 0)
        Label36.Visible = isVisible
        Label36.ForeColor = Color.White
        Label36.BackColor = Color.FromArgb(80, 0, 0)
        Label35.Visible = isVisible
        Label35.ForeColor = Color.White
        Label35.BackColor = Color.FromArgb(80, 0, 0)
    End Sub
    ''' <summary>
    ''' Scheme with no Visible change. Label14 and Label15 get yellow text. Label18, Label19,
    ''' Label21, Label24 and Label25 get white text on dark red. Everything else gets dark red text,
    ''' and the labels with a dark red background (Label26, Label27, Label31 to Label37) cannot be
    ''' read.
    ''' </summary>
    Public Sub Juge5R()
        Label14.ForeColor = Color.Yellow
        Label15.ForeColor = Color.Yellow
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.ForeColor = Color.FromArgb(80, 0, 0)
        Label38.ForeColor = Color.FromArgb(80, 0, 0)
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        ' Unlike Juge3R, Label24 and Label25 get white text here, so they become readable along
        ' with Label18, Label19 and Label21.
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.ForeColor = Color.FromArgb(80, 0, 0)
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.ForeColor = Color.FromArgb(80, 0, 0)
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.ForeColor = Color.FromArgb(80, 0, 0)
        Label34.ForeColor = Color.FromArgb(80, 0, 0)
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.ForeColor = Color.FromArgb(80, 0, 0)
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.ForeColor = Color.FromArgb(80, 0, 0)
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.ForeColor = Color.FromArgb(80, 0, 0)
        Label31.BackColor = Color.FromArgb(80, 0, 0)
        Label40.ForeColor = Color.FromArgb(80, 0, 0)
        Label30.ForeColor = Color.FromArgb(80, 0, 0)
        ' Label35 to Label37 get dark red text on dark red, hiding any values or highlights drawn
        ' by MettreAJourCouleurs5T. A later call to that method resets them to yellow text on a
        ' transparent background.
        Label37.ForeColor = Color.FromArgb(80, 0, 0)
        Label37.BackColor = Color.FromArgb(80, 0, 0)
        Label36.ForeColor = Color.FromArgb(80, 0, 0)
        Label36.BackColor = Color.FromArgb(80, 0, 0)
        Label35.ForeColor = Color.FromArgb(80, 0, 0)
        Label35.BackColor = Color.FromArgb(80, 0, 0)
    End Sub
End Class
