Public Class Form2

    ''' <summary>
    ''' Places the window on the given screen and fills it. The layout is drawn for 1920x1080, so
    ''' every control and its font are scaled to the screen first; the fonts take the smaller of
    ''' the two ratios so that nothing overflows its box. The ratios are taken from Label28, the
    ''' message bar, which spans the whole width and ends at the bottom of the layout: the form's
    ''' own size may have been capped by the system before the window is shown, and a second call
    ''' then scales from the current layout rather than from the original one.
    ''' </summary>
    Public Sub SetScreen(scr As Screen)
        Dim zone As Rectangle = scr.Bounds
        Dim kx As Single = CSng(zone.Width / Label28.Right)
        Dim ky As Single = CSng(zone.Height / Label28.Bottom)
        Dim kf As Single = Math.Min(kx, ky)

        SuspendLayout()
        ' Mise à l'échelle de chaque contrôle (position, taille et police)
        For Each ctl As Control In Controls
            ctl.Scale(New SizeF(kx, ky))
            ctl.Font = New Font(ctl.Font.FontFamily, ctl.Font.Size * kf, ctl.Font.Style)
        Next
        ' Fenêtre sans bordure qui couvre tout l'écran reçu
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        Bounds = zone
        ResumeLayout()
    End Sub

    ''' <summary>
    ''' Writes both strings exactly as given ("mm:ss " and "  f" from the console). Colour and
    ''' visibility stay as last set.
    ''' </summary>
    Public Sub Updatetime(minsec As String, ms As String)

        Label22.Text = minsec
        Label23.Text = ms

    End Sub

    ''' <summary>
    ''' Colours both time labels at once without changing visibility.
    ''' </summary>
    Public Sub SetColor(ByVal col As Color)

        Label22.ForeColor = col
        Label23.ForeColor = col

    End Sub

    ''' <summary>
    ''' Colour of the red side: the red score. Called with Color.Red after SetColor(White) to put
    ''' the score back after a flash.
    ''' </summary>
    Public Sub SetRedScoreColor(ByVal col As Color)

        PointageRouge.ForeColor = col

    End Sub

    ''' <summary>
    ''' Colour of the blue side: the blue score.
    ''' </summary>
    Public Sub SetBlueScoreColor(ByVal col As Color)

        PointageBleu.ForeColor = col

    End Sub

    ''' <summary>
    ''' Red picture (PictureBox2). A null image keeps the current picture; any other image is
    ''' cloned, so the caller may dispose its own copy.
    ''' </summary>
    Public Sub SetImage(img As Image)
        If img IsNot Nothing Then
            RemplacerImage(PictureBox2, DirectCast(img.Clone(), Image))
        End If
    End Sub

    ''' <summary>
    ''' Blue picture (PictureBox3), same rule as SetImage.
    ''' </summary>
    Public Sub SetImage1(img As Image)
        If img IsNot Nothing Then
            RemplacerImage(PictureBox3, DirectCast(img.Clone(), Image))
        End If
    End Sub

    ''' <summary>
    ''' Event logo (PictureBox1), same rule as SetImage.
    ''' </summary>
    Public Sub SetImage2(img As Image)
        If img IsNot Nothing Then
            RemplacerImage(PictureBox1, DirectCast(img.Clone(), Image))
        End If
    End Sub

    ' Nom et équipe rouge
    Public Sub UpdateLabel1(texte As String)
        Label1.Text = texte
    End Sub

    Public Sub UpdateLabel20(texte As String)
        Label20.Text = texte
    End Sub

    ' Nom et équipe bleu
    Public Sub UpdateLabel2(texte As String)
        Label2.Text = texte
    End Sub

    Public Sub UpdateLabel21(texte As String)
        Label21.Text = texte
    End Sub

    ''' <summary>
    ''' Score texts: UpdateLabel3 is the red score, UpdateLabel4 the blue score. Only the text
    ''' changes; the colour belongs to the flash timers and to the restore calls.
    ''' </summary>
    Public Sub UpdateLabel3(texte As String)
        PointageRouge.Text = texte
    End Sub

    Public Sub UpdateLabel4(texte As String)
        PointageBleu.Text = texte
    End Sub

    ' Numéro du tatami
    Public Sub UpdateLabel5(texte As String)
        Label5.Text = texte
    End Sub

    ' Message libre en bas de l'écran
    Public Sub UpdateLabel28(texte As String)
        Label28.Text = texte
    End Sub

    ''' <summary>
    ''' Penalty boxes, red Label11 to Label15 (levels 1 to 5), blue Label19, 18, 17, 16 and 6
    ''' (levels 1 to 5). A box always stays in place: True lights it, False gives the unlit look,
    ''' so these methods also render an unchecked box correctly. The ...False forms always give
    ''' the unlit look.
    ''' </summary>
    Public Sub UpdateLabel11(b As Boolean)
        Label11.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label11.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel12(b As Boolean)
        Label12.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label12.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel13(b As Boolean)
        Label13.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label13.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel14(b As Boolean)
        Label14.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label14.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel15(b As Boolean)
        Label15.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label15.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel19(b As Boolean)
        Label19.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label19.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel18(b As Boolean)
        Label18.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label18.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel17(b As Boolean)
        Label17.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label17.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel16(b As Boolean)
        Label16.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label16.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel6(b As Boolean)
        Label6.BackColor = If(b, Color.Gold, Color.FromArgb(45, 45, 45))
        Label6.ForeColor = If(b, Color.Black, Color.FromArgb(95, 95, 95))
    End Sub

    Public Sub UpdateLabel11False(b As Boolean)
        Label11.BackColor = Color.FromArgb(45, 45, 45)
        Label11.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel12False(b As Boolean)
        Label12.BackColor = Color.FromArgb(45, 45, 45)
        Label12.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel13False(b As Boolean)
        Label13.BackColor = Color.FromArgb(45, 45, 45)
        Label13.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel14False(b As Boolean)
        Label14.BackColor = Color.FromArgb(45, 45, 45)
        Label14.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel15False(b As Boolean)
        Label15.BackColor = Color.FromArgb(45, 45, 45)
        Label15.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel19False(b As Boolean)
        Label19.BackColor = Color.FromArgb(45, 45, 45)
        Label19.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel18False(b As Boolean)
        Label18.BackColor = Color.FromArgb(45, 45, 45)
        Label18.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel17False(b As Boolean)
        Label17.BackColor = Color.FromArgb(45, 45, 45)
        Label17.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel16False(b As Boolean)
        Label16.BackColor = Color.FromArgb(45, 45, 45)
        Label16.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    Public Sub UpdateLabel6False(b As Boolean)
        Label6.BackColor = Color.FromArgb(45, 45, 45)
        Label6.ForeColor = Color.FromArgb(95, 95, 95)
    End Sub

    ''' <summary>
    ''' Senshu marks (Label25 red, Label24 blue) and the two extra flags (Label26 red, Label27
    ''' blue): shown only while the console box is ticked. Visibility follows the argument, so
    ''' False hides the mark; the ...false forms always hide it.
    ''' </summary>
    Public Sub UpdateLabel24(b As Boolean)
        Label24.Visible = b
    End Sub

    Public Sub UpdateLabel25(b As Boolean)
        Label25.Visible = b
    End Sub

    Public Sub UpdateLabel26(b As Boolean)
        Label26.Visible = b
    End Sub

    Public Sub UpdateLabel27(b As Boolean)
        Label27.Visible = b
    End Sub

    Public Sub UpdateLabel24false(b As Boolean)
        Label24.Visible = False
    End Sub

    Public Sub UpdateLabel25false(b As Boolean)
        Label25.Visible = False
    End Sub

    Public Sub UpdateLabel26false(b As Boolean)
        Label26.Visible = False
    End Sub

    Public Sub UpdateLabel27false(b As Boolean)
        Label27.Visible = False
    End Sub

    ''' <summary>
    ''' Each of these methods sets visibility from its argument and always forces its own colour,
    ''' even when hiding. The colour is therefore already in place when the label is shown again.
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
    ''' Puts a score back after a flash: visibility from the argument (a button's Enabled, so
    ''' normally True) and the side's own colour.
    ''' </summary>
    Public Sub Updatepointagerouge(isVisible As Boolean)
        PointageRouge.Visible = isVisible
        PointageRouge.ForeColor = Color.Red
    End Sub

    Public Sub Updatepointagebleu(isVisible As Boolean)
        PointageBleu.Visible = isVisible
        PointageBleu.ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Flashes the red score between bright red and a dark red that nearly disappears on the
    ''' black background. The phase is read from the label itself. Stopping the timer leaves the
    ''' last colour; the console restores it (CheckForDiff, Updatepointagerouge, SetRedScoreColor).
    ''' </summary>
    Private Sub TimerFlashPR_Tick(sender As Object, e As EventArgs) Handles TimerFlashPR.Tick
        If PointageRouge.ForeColor.ToArgb() = Color.FromArgb(60, 0, 0).ToArgb() Then
            PointageRouge.ForeColor = Color.Red
        Else
            PointageRouge.ForeColor = Color.FromArgb(60, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same flash for the blue score, between blue and near-black.
    ''' </summary>
    Private Sub TimerFlashPB_Tick(sender As Object, e As EventArgs) Handles TimerFlashPB.Tick
        If PointageBleu.ForeColor.ToArgb() = Color.FromArgb(0, 0, 30).ToArgb() Then
            PointageBleu.ForeColor = Color.Blue
        Else
            PointageBleu.ForeColor = Color.FromArgb(0, 0, 30)
        End If
    End Sub

    ''' <summary>
    ''' Blinks the clock while it reads zero (Val of "00:00 " and "  0" is 0, as in the console's
    ''' Timer13). Once a new time is shown, the timer stops itself with both labels visible.
    ''' </summary>
    Private Sub TimerFlash1_Tick(sender As Object, e As EventArgs) Handles TimerFlash1.Tick
        If Val(Label22.Text) = 0 And Val(Label23.Text) = 0 Then
            Label22.Visible = Not Label22.Visible
            Label23.Visible = Label22.Visible
        Else
            TimerFlash1.Stop()
            Label22.Visible = True
            Label23.Visible = True
        End If
    End Sub

End Class
