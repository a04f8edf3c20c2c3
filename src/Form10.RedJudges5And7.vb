' Recolours one fixed set of 22 labels on Form10, and optionally shows or hides them. Each label
' gets one of three looks: yellow text, white text on a dark red (RGB 80, 0, 0) background, or
' dark red text. Where the background is also that dark red, the dark red text disappears into it.
' Every method ending in f10 assigns isVisible to all 22 labels along with their colours, while
' the other methods write colours only and leave visibility as it was. The 5 and 7 families differ
' mainly in Label16, Label17, Label26 and Label27, and the tech variants additionally light
' Label38, Label30, Label39, Label40 and Label33 to Label37 (Label31 and Label32 only in the 7
' family). Each method assigns fixed values rather than toggling, so the last call decides every
' property it writes.
Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows or hides all 22 labels through isVisible and paints the 5 look without tech. Label14
    ''' and Label15 are yellow, and Label18, Label19, Label21, Label24 and Label25 are white on dark
    ''' red. Every other label gets dark red text, hidden against a dark red background on Label26,
    ''' Label27 and Label31 to Label37. Passing False still writes every colour, so the labels
    ''' already carry this look when something later makes them visible.
    ''' </summary>
    Public Sub Juge5f10(isVisible As Boolean)

        Label14.Visible = isVisible
        ' Label14 and Label15 are yellow in every method in this file, so they stay lit whichever
        ' look is chosen.
        Label14.ForeColor = Color.Yellow
        Label15.Visible = isVisible
        Label15.ForeColor = Color.Yellow
        Label16.Visible = isVisible
        ' Label16 and Label17 are dark red in every Juge5 method and yellow in every Juge7 method,
        ' which is one of the two differences between the families.
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.Visible = isVisible
        Label17.ForeColor = Color.FromArgb(80, 0, 0)
        ' Label38 is dark red here and yellow in every tech variant, so it belongs to the group
        ' the tech look switches on.
        Label38.Visible = isVisible
        Label38.ForeColor = Color.FromArgb(80, 0, 0)
        Label18.Visible = isVisible
        ' Label18, Label19, Label21, Label24 and Label25 get white on dark red in every method,
        ' the only block besides Label14 and Label15 that never changes between looks.
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.Visible = isVisible
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.Visible = isVisible
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.Visible = isVisible
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.Visible = isVisible
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.Visible = isVisible
        ' Every Juge5 method gives Label26 and Label27 dark red text on a dark red background.
        ' Their text vanishes, but the labels stay visible and keep their place; every Juge7
        ' method makes that text white.
        Label26.ForeColor = Color.FromArgb(80, 0, 0)
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.Visible = isVisible
        Label27.ForeColor = Color.FromArgb(80, 0, 0)
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        ' Label39 and Label40 have no BackColor written anywhere in this file, so whether their
        ' dark red text stands out depends on the background they already have.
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
    ''' Writes the same colours as Juge5avectechf10 but never touches Visible, so it restyles the
    ''' labels without showing hidden ones. Compared with Juge5f10, it lights Label38 and Label30 in
    ''' yellow and Label39, Label40 and Label33 to Label37 in white. Label31 and Label32 stay dark
    ''' red on dark red.
    ''' </summary>
    Public Sub Juge5techR()

        Label14.ForeColor = Color.Yellow
        Label15.ForeColor = Color.Yellow
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.ForeColor = Color.FromArgb(80, 0, 0)
        Label38.ForeColor = Color.Yellow
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.ForeColor = Color.FromArgb(80, 0, 0)
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.ForeColor = Color.FromArgb(80, 0, 0)
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.ForeColor = Color.White
        Label34.ForeColor = Color.White
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.ForeColor = Color.White
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        ' In the Juge5 family Label31 and Label32 stay dark on dark even in the tech look; only
        ' Juge7techR1, Juge7techR2 and Juge7avectechf10 turn them white.
        Label32.ForeColor = Color.FromArgb(80, 0, 0)
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.ForeColor = Color.FromArgb(80, 0, 0)
        Label31.BackColor = Color.FromArgb(80, 0, 0)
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
    ''' Assigns isVisible to every label together with exactly the colours of Juge5techR. Calling
    ''' this with True and then Juge5techR therefore changes nothing further.
    ''' </summary>
    Public Sub Juge5avectechf10(isVisible As Boolean)

        Label14.Visible = isVisible
        Label14.ForeColor = Color.Yellow
        Label15.Visible = isVisible
        Label15.ForeColor = Color.Yellow
        Label16.Visible = isVisible
        Label16.ForeColor = Color.FromArgb(80, 0, 0)
        Label17.Visible = isVisible
        Label17.ForeColor = Color.FromArgb(80, 0, 0)
        Label38.Visible = isVisible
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
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.Visible = isVisible
        Label25.ForeColor = Color.White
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
        Label34.ForeColor = Color.White
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.Visible = isVisible
        Label33.ForeColor = Color.White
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
    ''' Colour-only tech look of the 7 family, identical to Juge7techR2 assignment for assignment.
    ''' Label14 to Label17, Label38 and Label30 turn yellow, and every other label gets white text,
    ''' so none keeps dark red text. Visibility is left untouched.
    ''' </summary>
    Public Sub Juge7techR1()

        Label14.ForeColor = Color.Yellow
        Label15.ForeColor = Color.Yellow
        Label16.ForeColor = Color.Yellow
        Label17.ForeColor = Color.Yellow
        Label38.ForeColor = Color.Yellow
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        ' Only Label26's ForeColor is written here, so its BackColor keeps whatever the last call
        ' left. Every other method in this file sets that background to dark red, so after any of
        ' them the result matches Juge7avectechf10; if this method runs first, the label keeps its
        ' initial background.
        Label26.ForeColor = Color.White
        Label27.ForeColor = Color.White
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.ForeColor = Color.White
        Label34.ForeColor = Color.White
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.ForeColor = Color.White
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.ForeColor = Color.White
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.ForeColor = Color.White
        Label31.BackColor = Color.FromArgb(80, 0, 0)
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
    ''' Writes the same colours as Juge7techR1, including leaving Label26's BackColor unassigned. A
    ''' change made to one of the two is not picked up by the other.
    ''' </summary>
    Public Sub Juge7techR2()

        Label14.ForeColor = Color.Yellow
        Label15.ForeColor = Color.Yellow
        Label16.ForeColor = Color.Yellow
        Label17.ForeColor = Color.Yellow
        Label38.ForeColor = Color.Yellow
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        ' Example: after Juge5f10(True), calling this turns Label16 from dark red to yellow.
        ' Label26 goes from dark on dark to white on the dark red background kept from that call,
        ' and Label32 becomes white on dark red.
        Label26.ForeColor = Color.White
        Label27.ForeColor = Color.White
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.ForeColor = Color.White
        Label34.ForeColor = Color.White
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.ForeColor = Color.White
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.ForeColor = Color.White
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.ForeColor = Color.White
        Label31.BackColor = Color.FromArgb(80, 0, 0)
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
    ''' Assigns isVisible to all 22 labels and applies the Juge7techR1 colours. It also writes
    ''' Label26's BackColor, so for every property these methods touch, the result does not depend
    ''' on earlier calls.
    ''' </summary>
    Public Sub Juge7avectechf10(isVisible As Boolean)

        Label14.Visible = isVisible
        Label14.ForeColor = Color.Yellow
        Label15.Visible = isVisible
        Label15.ForeColor = Color.Yellow
        Label16.Visible = isVisible
        Label16.ForeColor = Color.Yellow
        Label17.Visible = isVisible
        Label17.ForeColor = Color.Yellow
        Label38.Visible = isVisible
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
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.Visible = isVisible
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        ' Unlike Juge7techR1 and Juge7techR2, this writes Label26's background as well.
        Label26.Visible = isVisible
        Label26.ForeColor = Color.White
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.Visible = isVisible
        Label27.ForeColor = Color.White
        Label27.BackColor = Color.FromArgb(80, 0, 0)
        Label39.Visible = isVisible
        Label39.ForeColor = Color.White
        Label34.Visible = isVisible
        Label34.ForeColor = Color.White
        Label34.BackColor = Color.FromArgb(80, 0, 0)
        Label33.Visible = isVisible
        Label33.ForeColor = Color.White
        Label33.BackColor = Color.FromArgb(80, 0, 0)
        Label32.Visible = isVisible
        Label32.ForeColor = Color.White
        Label32.BackColor = Color.FromArgb(80, 0, 0)
        Label31.Visible = isVisible
        Label31.ForeColor = Color.White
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
    ''' Colour-only non-tech 7 look, the same as Juge7R2 and as the colours of Juge71f10 and
    ''' Juge72f10. Label14 to Label17 are yellow and the labels from Label18 to Label27 are white on
    ''' dark red. Label38 onward are dark red, with Label31 to Label37 hidden against their dark red
    ''' backgrounds.
    ''' </summary>
    Public Sub Juge7R1()

        Label14.ForeColor = Color.Yellow
        Label15.ForeColor = Color.Yellow
        Label16.ForeColor = Color.Yellow
        Label17.ForeColor = Color.Yellow
        ' Switching between this and Juge7techR1 changes exactly Label38, Label39, Label30,
        ' Label40 and Label31 to Label37. That is the whole group the tech look controls in the 7
        ' family.
        Label38.ForeColor = Color.FromArgb(80, 0, 0)
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.ForeColor = Color.White
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.ForeColor = Color.White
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
        Label37.ForeColor = Color.FromArgb(80, 0, 0)
        Label37.BackColor = Color.FromArgb(80, 0, 0)
        Label36.ForeColor = Color.FromArgb(80, 0, 0)
        Label36.BackColor = Color.FromArgb(80, 0, 0)
        Label35.ForeColor = Color.FromArgb(80, 0, 0)
        Label35.BackColor = Color.FromArgb(80, 0, 0)

    End Sub
    ''' <summary>
    ''' Assigns isVisible to every label and the Juge7R1 colours; Juge72f10 is identical. Calling
    ''' either with True and then Juge7R1 or Juge7R2 leaves the look unchanged.
    ''' </summary>
    Public Sub Juge71f10(isVisible As Boolean)

        Label14.Visible = isVisible
        Label14.ForeColor = Color.Yellow
        Label15.Visible = isVisible
        Label15.ForeColor = Color.Yellow
        Label16.Visible = isVisible
        Label16.ForeColor = Color.Yellow
        Label17.Visible = isVisible
        Label17.ForeColor = Color.Yellow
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
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.Visible = isVisible
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.Visible = isVisible
        Label26.ForeColor = Color.White
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.Visible = isVisible
        Label27.ForeColor = Color.White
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
    ''' Repeats Juge7R1 assignment for assignment. Against Juge5f10 it differs only in Label16 and
    ''' Label17 turning yellow and Label26 and Label27 turning white.
    ''' </summary>
    Public Sub Juge7R2()

        Label14.ForeColor = Color.Yellow
        Label15.ForeColor = Color.Yellow
        Label16.ForeColor = Color.Yellow
        Label17.ForeColor = Color.Yellow
        Label38.ForeColor = Color.FromArgb(80, 0, 0)
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.FromArgb(80, 0, 0)
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.FromArgb(80, 0, 0)
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.FromArgb(80, 0, 0)
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.ForeColor = Color.White
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.ForeColor = Color.White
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
        Label37.ForeColor = Color.FromArgb(80, 0, 0)
        Label37.BackColor = Color.FromArgb(80, 0, 0)
        Label36.ForeColor = Color.FromArgb(80, 0, 0)
        Label36.BackColor = Color.FromArgb(80, 0, 0)
        Label35.ForeColor = Color.FromArgb(80, 0, 0)
        Label35.BackColor = Color.FromArgb(80, 0, 0)

    End Sub
    ''' <summary>
    ''' Same as Juge71f10 line for line: Visible comes from isVisible on all 22 labels, then the
    ''' non-tech 7 colours. With False the labels are hidden but still recoloured, so a later
    ''' Juge7techR1 call changes only their colours and they stay hidden.
    ''' </summary>
    Public Sub Juge72f10(isVisible As Boolean)

        Label14.Visible = isVisible
        Label14.ForeColor = Color.Yellow
        Label15.Visible = isVisible
        Label15.ForeColor = Color.Yellow
        Label16.Visible = isVisible
        Label16.ForeColor = Color.Yellow
        Label17.Visible = isVisible
        Label17.ForeColor = Color.Yellow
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
        Label24.ForeColor = Color.White
        Label24.BackColor = Color.FromArgb(80, 0, 0)
        Label25.Visible = isVisible
        Label25.ForeColor = Color.White
        Label25.BackColor = Color.FromArgb(80, 0, 0)
        Label26.Visible = isVisible
        Label26.ForeColor = Color.White
        Label26.BackColor = Color.FromArgb(80, 0, 0)
        Label27.Visible = isVisible
        Label27.ForeColor = Color.White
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
        ' Label30 is yellow in every tech look and dark red here, with no background of its own
        ' set in this file.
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


End Class
