' Form10 displays a two-part time readout in Label22 and Label23 and gives other code public
' methods to change those two labels. Updatetime writes caller-supplied text into them. SetColor
' recolours both at once, while each UpdateLabel method sets one label's visibility from its
' argument and forces a fixed colour. The last call wins, so colour and visibility depend only on
' the order in which callers invoke these methods. The other controls and both timers are declared
' here, but none of the methods below reads or changes them.
Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handlers with Handles clauses can attach to these controls; only
    ''' Label22 and Label23 are used by the methods in this class.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents TimerFlash10 As Timer
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Timer1 As Timer


    ''' <summary>
    ''' Text is assigned exactly as passed, with no parsing or padding, so the caller must format
    ''' both parts. Colour and visibility are left alone, so a label hidden earlier stays hidden
    ''' while its text keeps updating.
    ''' </summary>
    Public Sub Updatetime(minsec As String, ms As String)

        Label22.Text = minsec
        Label23.Text = ms

    End Sub

    ''' <summary>
    ''' Gives both labels the same colour without touching text or visibility. A later UpdateLabel
    ''' call overrides the colour for its own label only, so the two labels can end up with
    ''' different colours.
    ''' </summary>
    Public Sub SetColor(ByVal col As Color)

        Label22.ForeColor = col
        Label23.ForeColor = col

    End Sub

    ''' <summary>
    ''' Visibility and colour are independent. Passing False hides the label but still sets white,
    ''' so the label shows white when it is next made visible without a colour change.
    ''' </summary>
    Public Sub UpdateLabel22Blanc(isVisible As Boolean)
        Label22.Visible = isVisible
        Label22.ForeColor = Color.White
    End Sub

    Public Sub UpdateLabel23Blanc(isVisible As Boolean)
        Label23.Visible = isVisible
        Label23.ForeColor = Color.White
    End Sub

    Public Sub UpdateLabel22jaune(isVisible As Boolean)
        Label22.Visible = isVisible
        Label22.ForeColor = Color.Yellow
    End Sub

    Public Sub UpdateLabel23jaune(isVisible As Boolean)
        Label23.Visible = isVisible
        Label23.ForeColor = Color.Yellow
    End Sub

    Public Sub UpdateLabel22rouge(isVisible As Boolean)
        Label22.Visible = isVisible
        Label22.ForeColor = Color.Red
    End Sub

    Public Sub UpdateLabel23rouge(isVisible As Boolean)
        Label23.Visible = isVisible
        Label23.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Visibility comes only from the argument, so passing True shows Label22 in black rather than
    ''' hiding it.
    ''' </summary>
    Public Sub UpdateLabel22invisible(isVisible As Boolean)
        Label22.Visible = isVisible
        Label22.ForeColor = Color.Black
    End Sub

    Public Sub UpdateLabel23invisible(isVisible As Boolean)
        Label23.Visible = isVisible
        Label23.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Has the same effect as UpdateLabel22Blanc: visibility from the argument and colour white.
    ''' There is no matching method for Label23.
    ''' </summary>
    Public Sub UpdateLabel22visible(isVisible As Boolean)
        Label22.Visible = isVisible
        Label22.ForeColor = Color.White
    End Sub



End Class
