Imports System
Imports System.Data
Imports System.IO
Imports System.Math
Imports ClosedXML.Excel
Imports System.Management
Imports System.IO.Ports
Imports System.Media
Imports Microsoft.Win32
Imports System.Text
Imports System.Threading
Imports System.Diagnostics
Imports MediaPlayer
Imports System.Drawing
Imports System.Net.Sockets
Imports Newtonsoft.Json
Imports System.Windows.Forms

Partial Public Class Kumite
    Inherits System.Windows.Forms.Form

    Private WithEvents bluetoothPort As New SerialPort
    Dim redChangeMin As Integer = 0
    Dim redChangeSec As Integer = 15
    Dim isLoading As Boolean = True
    Dim Workbook As New XLWorkbook
    Dim MediaPlayer As New Global.MediaPlayer.MediaPlayer
    Dim StdDetails As String = "{0,-12}{1,-29}"
    Dim total As Double = 0
    Dim table As New DataTable("Table")
    Dim player2 As New SoundPlayer(Path.Combine(Application.StartupPath, "REP\alarme 2.wav"))
    Dim EndSoundPlayer As New SoundPlayer(Path.Combine(Application.StartupPath, "REP\beep2.wav"))
    Private frm2 As Form2
    Dim flashing As Boolean = False
    Dim flashing_inter As Boolean = False
    Dim running As Boolean = False
    Private form8List As New List(Of Form8)()
    Dim alarme15sJouee As Boolean = False
    Dim couleurChangee As Boolean = False
    Dim finTraitee As Boolean = False
    Dim flashCount As Integer = 0
    Dim alarmeJouee15s As Boolean = False
    Dim clignotementCount As Integer = 0
    Dim clignoter As Boolean = False
    Dim estEnPause As Boolean = False
    Dim alarmeActive As Boolean = False
    Dim flashState As Boolean = False
    Dim flashActive As Boolean = False
    Dim form3Instances As New List(Of Form3)()
    Dim form2Instances As New List(Of Form2)()
    Dim primaryScreen = Screen.PrimaryScreen
    Dim boutonsRouges As New List(Of Button)()
    Dim boutonsBleus As New List(Of Button)()
    Dim alarmesActives As Boolean = False
    Dim ElapsedStopwatch As New Stopwatch()
    Dim horlogeMain As New Stopwatch()
    Dim horloge10 As New Stopwatch()
    Dim label32Value As Integer = 0
    Dim label33Value As Integer = 0
    Private originalFontSizes As New Dictionary(Of Control, Single)()
    Private clients As New List(Of TcpClient)()
    Dim totalMilliseconds As Integer = 0
    Dim isPaused As Boolean = True
    Dim index As Integer = 0
    Dim openForms As New List(Of Form8)
    Dim Kata1Forms As New List(Of Form10)
    Dim GagnantRougeForms As New List(Of Form3)
    Dim GagnantBleuForms As New List(Of Form4)
    Dim TatamiForms As New List(Of Form6)
    Dim flashState2 As Boolean = False
    Dim flashState3 As Boolean = False
    Dim correction As Double = 16
    Dim gagnante As String = ""
    Dim totalDrapeauxRouge As Integer = 0
    Dim totalDrapeauxBleu As Integer = 0
    Dim juges3Actif As Boolean = False
    Dim juges5Actif As Boolean = False
    Dim exclure1Actif As Boolean = False
    Dim exclure2Actif As Boolean = False
    Dim scoresButton110 As New List(Of Decimal)
    Dim scoresButton111 As New List(Of Decimal)
    Dim scoresButton113 As New List(Of Decimal)
    Dim scoresButton114 As New List(Of Decimal)
    Dim running1 As Boolean = False
    Dim flashEnabled As Boolean = False
    Dim flashState1 As Boolean = False
    Dim audioPath As String = ""
    Dim correction1 As Double = 10.1
    Private form8Instances As New List(Of Form8)()
    Dim KOForms As New List(Of SecondaryScreenForm)()
    Dim KOOuverte As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Maps numeric-keypad codes to the timer setters: NumPad7 and NumPad4 step NumericUpDown5 up
    ''' or down, NumPad8 and NumPad5 do the same for NumericUpDown6, and NumPad6 copies both values
    ''' into MDX. NumPad1, NumPad2 and NumPad3 have empty cases, so they are matched and do nothing.
    ''' </summary>
    Private Sub KeyBoardCodes(KBCODE As Integer)
        Select Case KBCODE
            Case Keys.NumPad1
            Case Keys.NumPad2
            Case Keys.NumPad7
                NumericUpDown5.UpButton()
            Case Keys.NumPad4
                NumericUpDown5.DownButton()
            Case Keys.NumPad8
                NumericUpDown6.UpButton()
            Case Keys.NumPad5
                NumericUpDown6.DownButton()
            Case Keys.NumPad3
            Case Keys.NumPad6
                ' Val reads only the leading numeric part and CInt rounds, so a text of "05" gives
                ' 5 and "3.6" gives 4; the empty-text check keeps blank boxes from being stored as
                ' 0.
                If NumericUpDown5.Text <> "" And NumericUpDown6.Text <> "" Then
                    MDX.MNTE = CInt(Val(NumericUpDown5.Text))
                    MDX.Seconds = CInt(Val(NumericUpDown6.Text))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each call flips flashing_inter and alternates the current PointLabel between light grey and
    ''' currentClr, so two calls return the label to its starting colour.
    ''' </summary>
    Private Sub Flash()
        flashing_inter = Not flashing_inter
        If flashing_inter Then
            PointLabel.ForeColor = Color.FromArgb(255, 224, 224, 224)
        Else
            PointLabel.ForeColor = currentClr
        End If
    End Sub

    ''' <summary>
    ''' Compares the absolute gap between the two scores with the threshold in Label33 and makes the
    ''' leading score flash on this form and on every open Form2 when the gap is reached.
    ''' Integer.Parse throws if either score label does not hold a plain integer. Example: red 3,
    ''' blue 7, threshold 4 gives a gap of -4, then 4, which reaches 4, so the blue branch runs.
    ''' With equal scores the red test fails, so the blue branch is taken. The function returns True
    ''' on every path that does not throw.
    ''' </summary>
    Public Function CheckForDiff() As Boolean
        Dim rouge As Integer = Integer.Parse(PointageRouge.Text)
        Console.WriteLine(rouge.ToString())
        Dim bleu As Integer = Integer.Parse(PointageBleu.Text)
        Console.WriteLine(bleu.ToString())
        Dim ecartMax As Integer = Integer.Parse(Label33.Text)
        Dim ecart As Integer = rouge - bleu
        If ecart < 0 Then ecart = ecart * -1
        ' Colours are reset and Timerflash is stopped before testing, so each call starts from the
        ' default look whatever the previous call left behind.
        PointageRouge.ForeColor = Color.FromArgb(255, 192, 0, 0)
        PointageBleu.ForeColor = Color.Blue
        Timerflash.Stop()
        If ecart >= Val(Label33.Text) Then
            ' isLoading starts True, so checks made while the form is still being set up flash
            ' silently without the end beep.
            If Not isLoading Then EndSoundPlayer.Play()
            alarmeActive = True
            Timerflash.Start()
            If Val(PointageRouge.Text) > Val(PointageBleu.Text) Then
                currentClr = Color.FromArgb(192, 0, 0)
                ' PointLabel is repointed at the leading score so that Flash and its timer toggle
                ' the right label; currentClr is the colour that label returns to.
                PointLabel = PointageRouge
                point_label_screen = "Rouge"
                Flash()
                ' Each secondary display runs its own flash timer, so every open Form2 is started
                ' individually.
                For Each frm As Form2 In form2Instances
                    alarmeActive = True
                    frm.TimerFlashPR.Start()
                Next
            Else
                currentClr = Color.Blue
                PointLabel = PointageBleu
                point_label_screen = "Bleu"
                Flash()
                For Each frm As Form2 In form2Instances
                    alarmeActive = True
                    frm.TimerFlashPB.Start()
                Next
            End If
        Else
            ' Below the threshold, all flash timers here and on every Form2 are stopped and both
            ' score colours are forced back to red and blue on every display, so a label is not
            ' left in its grey phase.
            For Each frm As Form2 In form2Instances
                frm.TimerFlashPB.Stop()
            Next
            For Each frm As Form2 In form2Instances
                frm.TimerFlashPR.Stop()
            Next
            Timerflash.Stop()
            If currentClr = Color.Blue Then
                PointageRouge.ForeColor = currentClr
            Else
                PointageBleu.ForeColor = currentClr
            End If
            PointageRouge.ForeColor = Color.FromArgb(255, 192, 0, 0)
            PointageBleu.ForeColor = Color.Blue
            For Each frm As Form2 In form2Instances
                frm.PointageBleu.ForeColor = Color.Blue
                frm.PointageRouge.ForeColor = Color.FromArgb(255, 192, 0, 0)
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Looks under the Bluetooth service's Devices registry key for a device whose Name value
    ''' contains nomBluetooth as a case-sensitive substring. On the first match it returns the first
    ''' COM port from GetPortNames that can be opened and closed without error. It returns Nothing
    ''' when the key is missing, nothing matches or no port opens. Any other exception shows a
    ''' message box and also returns Nothing.
    ''' </summary>
    Public Function TrouverPortBluetooth(nomBluetooth As String) As String
        Try
            Using devicesKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\BTHPORT\Parameters\Devices")
                If devicesKey Is Nothing Then Return Nothing
                For Each deviceName As String In devicesKey.GetSubKeyNames()
                    Using deviceKey As RegistryKey = devicesKey.OpenSubKey(deviceName)
                        Dim nameValue As Object = deviceKey.GetValue("Name")
                        If nameValue IsNot Nothing AndAlso nameValue.ToString().Contains(nomBluetooth) Then
                            For Each portName As String In SerialPort.GetPortNames()
                                Dim testPort As New SerialPort(portName)
                                ' A port that is busy or missing throws on Open; the empty Catch
                                ' moves on to the next port name.
                                Try
                                    testPort.Open()
                                    testPort.Close()
                                    ' Returning here leaves both Using blocks, so the registry
                                    ' keys are disposed before the port name reaches the caller.
                                    Return portName
                                Catch ex As Exception
                                End Try
                            Next
                        End If
                    End Using
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur détection COM : " & ex.Message)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' AcceptTcpClient blocks until a client connects and the loop never exits, so this must run on
    ''' its own thread. Accept errors are written to the console and the loop keeps waiting.
    ''' </summary>
    Private Sub ListenForClients()
        While True
            Try
                Dim client As TcpClient = listener.AcceptTcpClient()
                ' client is declared inside the loop body, so each lambda captures its own
                ' connection. Background threads do not keep the process alive when the form
                ' closes.
                Dim clientThread As New Thread(Sub() HandleClient(client))
                clientThread.IsBackground = True
                clientThread.Start()
            Catch ex As Exception
                Console.WriteLine("Erreur AcceptTcpClient : " & ex.Message)
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Serves one connection as a stream of UTF-8 text lines. Each trimmed, non-blank line is run
    ''' through TraiterMessage on the UI thread. A "getdata" line is answered with one JSON line
    ''' holding the five last exported grid snapshots. A Nothing from ReadLine means the peer closed
    ''' the stream, and the Finally block closes the client whether the loop ended normally or by an
    ''' exception.
    ''' </summary>
    Private Sub HandleClient(client As TcpClient)
        Try
            Try
                Using stream As NetworkStream = client.GetStream()
                    Using reader As New StreamReader(stream, Encoding.UTF8)
                        ' AutoFlush sends each JSON reply as soon as WriteLine returns, instead of
                        ' waiting for the buffer to fill.
                        Using writer As New StreamWriter(stream, Encoding.UTF8) With {.AutoFlush = True}
                            While client.Connected
                                Dim message As String = reader.ReadLine()?.Trim()
                                If message Is Nothing Then Exit While
                                If String.IsNullOrWhiteSpace(message) Then Continue While
                                Console.WriteLine("Message reçu : " & message)
                                ' Invoke waits until TraiterMessage has finished on the UI thread,
                                ' so lines from this client are handled in order. The handle and
                                ' disposal checks keep Invoke from being called on a form that is
                                ' not ready or is closing. "getdata" also goes through
                                ' TraiterMessage before the reply is written.
                                If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then Me.Invoke(Sub() TraiterMessage(message))
                                If message = "getdata" Then
                                    Dim data As New Dictionary(Of String, Object)
                                    data("Form1_DataGridView1") = LastExportedDataGrid1
                                    data("Form1_DataGridView2") = LastExportedDataGrid2
                                    data("Form12_DataGridView1") = LastExportedDataGridForm12
                                    data("Form13_DataGridView1") = LastExportedDataGridForm13
                                    data("Form14_DataGridView1") = LastExportedDataGridForm14
                                    ' Json.NET serialises the dictionary as one object whose keys
                                    ' are the five names above, and WriteLine ends it with a
                                    ' newline so the client can read it as a single line.
                                    Dim json As String = JsonConvert.SerializeObject(data)
                                    writer.WriteLine(json)
                                End If
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                Console.WriteLine("Erreur HandleClient : " & ex.Message)
            End Try
        Finally
            client.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Turns the grid into a list of dictionaries, one per row, mapping each column's Name to that
    ''' row's cell value. The editing placeholder row is skipped, so an empty editable grid gives an
    ''' empty list. Example: columns Nom and Score with two filled rows give two dictionaries, each
    ''' with keys Nom and Score.
    ''' </summary>
    Private Function ExtraireDataGridView(dgv As DataGridView) As List(Of Dictionary(Of String, Object))
        Dim lignes As New List(Of Dictionary(Of String, Object))
        For Each row As DataGridViewRow In dgv.Rows
            If Not row.IsNewRow Then
                Dim ligne As New Dictionary(Of String, Object)
                For Each col As DataGridViewColumn In dgv.Columns
                    ligne(col.Name) = row.Cells(col.Index).Value
                Next
                lignes.Add(ligne)
            End If
        Next
        Return lignes
    End Function

End Class
