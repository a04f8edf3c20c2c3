''' <summary>
''' A maximized display form that other code drives through its public methods: they set a large
''' yellow label, Label2's text, Label3's visibility and the picture. On load it builds that yellow
''' label and starts a one-second timer that writes the current time into Label3. Any key pressed on
''' Button1 hides the form.
''' </summary>
Public Class Form6
    Private isLoading As Boolean = True
    Private lblAffichage As New Label

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lblAffichage.AutoSize = True
        lblAffichage.Font = New Font("Arial", 20, FontStyle.Bold)
        lblAffichage.Location = New Point(20, 20) ' Position du texte
        lblAffichage.ForeColor = Color.Yellow

        Me.Controls.Add(lblAffichage)
        Me.BackColor = Color.White
        Me.WindowState = FormWindowState.Maximized
        ' Ticks every 1000 ms, so the clock in Label3 advances once per second.
        Timer1.Interval = 1000
        Timer1.Start()
        isLoading = False
    End Sub
    Public Sub UpdateTexte(texte As String)
        lblAffichage.Text = texte
    End Sub

    Public Sub UpdateLabel2(texte As String)
        Label2.Text = texte
    End Sub

    Public Sub UpdateLabel3Visible(visible As Boolean)
        Label3.Visible = visible
    End Sub

    Public Sub Set6Image(img As Image)
        ' A Nothing image leaves the current picture as it is, and a non-null one is passed on as
        ' a clone.
        If img IsNot Nothing Then
            RemplacerImage(PictureBox1, DirectCast(img.Clone(), Image))
        End If
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
    Private Sub KeyBoardCodes(KBCODE As Integer)

        Select Case KBCODE
            ' Escape is the only code handled, and every other code does nothing.
            Case Keys.Escape
                Hide()
        End Select

    End Sub

    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button1.KeyDown

        ' Hide keeps the form instance, so later Update calls still reach it.
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' HH gives 24-hour time, so 2:05:09 PM shows as 14:05:09.
        Label3.Text = DateTime.Now.ToString("HH:mm:ss")

        End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
