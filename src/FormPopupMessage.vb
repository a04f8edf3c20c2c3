''' <summary>
''' A borderless, always-on-top 400x100 popup shows one message centred in a bold label, then closes
''' itself. The constructor stores the delay and wires the timer, Load starts the countdown, and the
''' first tick closes the form.
''' </summary>
Public Class FormPopupMessage
    Private duration As Integer
    Private autoCloseTimer As New Timer

    Public Sub New(message As String, durationMs As Integer)
        InitializeComponent()

        ' ตั้งค่า label
        Label1000.Text = message
        Label1000.Dock = DockStyle.Fill
        ' With AutoSize off, the docked label fills the whole client area, so the centred
        ' alignment centres the text in the popup.
        Label1000.AutoSize = False
        Label1000.TextAlign = ContentAlignment.MiddleCenter
        Label1000.Font = New Font("Segoe UI", 14, FontStyle.Bold)
        Label1000.ForeColor = Color.Black

        ' ฟอร์ม
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.BackColor = Color.LightYellow
        Me.ClientSize = New Size(400, 100)

        ' The delay is only stored here; it is applied in Load.
        duration = durationMs
        AddHandler autoCloseTimer.Tick, AddressOf AutoCloseTimer_Tick
    End Sub

    Private Sub AutoCloseTimer_Tick(sender As Object, e As EventArgs)
        ' Stopping first keeps a second tick from calling Close again.
        autoCloseTimer.Stop()
        Me.Close()
    End Sub

    Private Sub FormPopupMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Counting starts when the form loads, not when it is constructed, so 3000 closes it about
        ' three seconds after it is shown; a duration of zero or less is rejected by the timer.
        autoCloseTimer.Interval = duration
        autoCloseTimer.Start()
    End Sub

End Class
