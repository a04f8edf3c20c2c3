Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class Kumite
    Inherits System.Windows.Forms.Form

    ' méthode pour trouver un Control par son nom
    Private Function GetControlByName(parent As Control, name As String) As Control
        ' Searches depth-first, testing each direct child's name before descending into that
        ' child's own Controls and only then moving on to the next sibling, so the first match in
        ' that order is returned; Nothing comes back only when no control anywhere below parent
        ' carries the name.
        For Each ctrl As Control In parent.Controls
            If ctrl.Name = name Then
                Return ctrl
            End If
            Dim recursiveSearch = GetControlByName(ctrl, name)
            If recursiveSearch IsNot Nothing Then
                Return recursiveSearch
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Each pass of the endless loop opens a new listener on port 5000 for every interface, accepts
    ''' a single client, reads a single line, runs ProcessMessage on the window's thread and then
    ''' stops the listener. So one client is served at a time and one line per connection, and
    ''' AcceptTcpClient holds the calling thread until someone connects.
    ''' </summary>
    Private Sub EcouterMessages()
        While True
            ' The listener is created inside the loop because the Finally below stops it after
            ' each connection, which frees the port before the next pass binds it again.
            Dim listener As New TcpListener(IPAddress.Any, 5000)
            Try
                listener.Start()
                Using client As TcpClient = listener.AcceptTcpClient()
                    Dim stream As NetworkStream = client.GetStream()
                    ' StreamReader without an encoding argument decodes the bytes as UTF-8, so
                    ' senders must send UTF-8 text ending in a line break.
                    Dim reader As New StreamReader(stream)

                    ' Recevoir le message
                    Dim message As String = reader.ReadLine()?.Trim()

                    ' Debug : affiche le message reçu
                    Debug.WriteLine("Message reçu: " & message)

                    ' A connection closed before a whole line brings no message. The controls
                    ' belong to the window's thread, so the message is handled there.
                    If message IsNot Nothing Then Me.Invoke(Sub() ProcessMessage(message))

                    ' Fermer le client et la connexion
                    reader.Close()
                    ' Closing the stream and the client here comes before the End Using, which
                    ' disposes the client once more.
                    stream.Close()
                    client.Close()
                End Using
            Catch ex As SocketException When ex.SocketErrorCode = SocketError.AddressAlreadyInUse
                ' Port 5000 is already held (by Serveur): listening stops instead of retrying forever.
                Debug.WriteLine("Erreur ListenForClients: " & ex.Message)
                Exit While
            Catch ex As Exception
                ' Any other failure, such as a client dropping mid-read, is only logged, and the
                ' loop opens a fresh listener on the next pass.
                Debug.WriteLine("Erreur ListenForClients: " & ex.Message)
            Finally
                ' Runs on every path, including the Exit While for an occupied port, so no
                ' listener stays bound after an error.
                listener.Stop()
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Two formats are accepted: "reset-&lt;judge&gt;-&lt;colour&gt;" zeroes both scores of one
    ''' judge for one colour, and "&lt;type&gt;-&lt;judge&gt;-&lt;colour&gt;-&lt;value&gt;" sets one
    ''' score; any other part count is silently ignored. Example: "Technique-1-Rouge-8.5" splits
    ''' into technique / 1 / rouge / 8.5, the judge becomes juge1, and NumericUpDown19 receives 8,5.
    ''' </summary>
    Private Sub ProcessMessage(message As String)
        ' Splitting on "-" means a value written with a minus sign adds a part:
        ' "technique-juge1-rouge--2" gives five parts and matches neither branch.
        Dim parts As String() = message.ToLower().Split("-"c)
        Debug.WriteLine("Message découpé : " & String.Join(" / ", parts))

        If parts.Length = 3 AndAlso NettoyerTexte(parts(0)) = "reset" Then
            Dim jugeId As String = NettoyerTexte(parts(1))
            Dim couleur As String = NettoyerTexte(parts(2))

            ' A bare number becomes a judge name ("3" gives "juge3"), while "juge3" is left as it
            ' is, so senders may use either form.
            If Not jugeId.StartsWith("juge") Then
                jugeId = "juge" & jugeId
            End If

            Debug.WriteLine("Traitement reset pour " & jugeId & " - " & couleur)

            Dim numericUpDowns As NumericUpDown() = ObtenirNumericUpDownsPourReset(jugeId, couleur)

            ' An empty array means the judge or colour matched none of the cases in
            ' ObtenirNumericUpDown.
            If numericUpDowns.Length = 0 Then
                MessageBox.Show("Erreur : contrôle(s) introuvable(s) pour " & jugeId & " - " & couleur)
            Else
                For Each nud In numericUpDowns
                    nud.Value = 0
                Next
            End If

        ElseIf parts.Length = 4 Then
            Dim typeNote As String = NettoyerTexte(parts(0))   ' "athlétique" ou "technique"
            Dim jugeId As String = NettoyerTexte(parts(1))     ' "juge1", "juge2", etc.
            Dim couleur As String = NettoyerTexte(parts(2))    ' "rouge" ou "bleu"
            ' Only this part skips NettoyerTexte, but the whole message was already lowercased.
            ' The dot is swapped for a comma because Decimal.TryParse below uses the current
            ' culture, which this conversion expects to use a comma as decimal separator.
            Dim valeur As String = parts(3).Replace(".", ",")  ' Convertit "8.5" en "8,5"

            If Not jugeId.StartsWith("juge") Then
                jugeId = "juge" & jugeId
            End If

            Dim note As Decimal
            If Decimal.TryParse(valeur, note) Then
                Try
                    Dim targetNumericUpDown As NumericUpDown = ObtenirNumericUpDown(typeNote, jugeId, couleur)

                    If targetNumericUpDown IsNot Nothing Then
                        ' Setting Value outside Minimum..Maximum throws
                        ' ArgumentOutOfRangeException, so the note is clamped first: with a range
                        ' of 0 to 10, a received 12 becomes 10.
                        targetNumericUpDown.Value = Math.Max(targetNumericUpDown.Minimum, Math.Min(note, targetNumericUpDown.Maximum))
                    Else
                        MessageBox.Show("Erreur : NumericUpDown introuvable pour " & typeNote & "-" & jugeId & "-" & couleur)
                    End If
                Catch ex As Exception
                    ' Shown in a message box so the failure stays on the window's thread and
                    ' doesn't travel back through Invoke to the listening thread.
                    MessageBox.Show("Erreur lors de la mise à jour du NumericUpDown : " & ex.Message)
                End Try
            Else
                MessageBox.Show("Erreur : valeur invalide (" & parts(3) & ")")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the athletic and the technical control of one judge for one colour and returns
    ''' whichever were found, so the array holds 0, 1 or 2 controls; ProcessMessage reports an error
    ''' only when it is empty.
    ''' </summary>
    Private Function ObtenirNumericUpDownsPourReset(jugeId As String, couleur As String) As NumericUpDown()
        Dim listeNums As New List(Of NumericUpDown)

        jugeId = NettoyerTexte(jugeId)
        couleur = NettoyerTexte(couleur)

        Debug.WriteLine("ObtenirNumericUpDownsPourReset: " & jugeId & " - " & couleur)

        ' "athletique" and "technique" are chosen so they contain the "athlet" and "techni"
        ' substrings that ObtenirNumericUpDown tests for.
        Dim nudAthlet As NumericUpDown = ObtenirNumericUpDown("athletique", jugeId, couleur)
        Dim nudTechni As NumericUpDown = ObtenirNumericUpDown("technique", jugeId, couleur)

        If nudAthlet Is Nothing Then
            Debug.WriteLine("nudAthlet est NULL")
        End If
        If nudTechni Is Nothing Then
            Debug.WriteLine("nudTechni est NULL")
        End If

        If nudAthlet IsNot Nothing Then listeNums.Add(nudAthlet)
        If nudTechni IsNot Nothing Then listeNums.Add(nudTechni)

        Return listeNums.ToArray()
    End Function

    ''' <summary>
    ''' Lowercases, trims and turns é, è and ê into e, so "Athlétique " becomes "athletique". A
    ''' Nothing argument raises NullReferenceException, but the strings from Split are never
    ''' Nothing.
    ''' </summary>
    Private Function NettoyerTexte(texte As String) As String
        Return texte.ToLower().Trim().Replace("é", "e").Replace("è", "e").Replace("ê", "e")
    End Function

    ''' <summary>
    ''' Maps judge 1 to 7, colour and score type onto one of 28 controls. The type is matched by
    ''' substring, with "athlet" tested before "techni", so any text containing "athlet" gives the
    ''' athletic control. The judge must already carry the "juge" prefix, and the colour must be
    ''' exactly "rouge" or "bleu" after lowercasing and trimming, because no accents are removed
    ''' from those two here.
    ''' </summary>
    Private Function ObtenirNumericUpDown(typeNote As String, jugeId As String, couleur As String) As NumericUpDown
        typeNote = typeNote.ToLower().Trim().Replace("é", "e").Replace("è", "e").Replace("ê", "e")
        jugeId = jugeId.ToLower().Trim()
        couleur = couleur.ToLower().Trim()

        Debug.WriteLine("ObtenirNumericUpDown appelé avec jugeId = '" & jugeId & "', typeNote = '" & typeNote & "', couleur = '" & couleur & "'")

        ' A judge, colour or type that matches no branch leaves the Select Case without returning
        ' and reaches the final Return Nothing.
        Select Case jugeId
            Case "juge1"
                If couleur = "rouge" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown20
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown19
                    End If
                ElseIf couleur = "bleu" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown40
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown39
                    End If
                End If

            Case "juge2"
                If couleur = "rouge" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown18
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown17
                    End If
                ElseIf couleur = "bleu" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown38
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown34
                    End If
                End If

            Case "juge3"
                If couleur = "rouge" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown16
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown15
                    End If
                ElseIf couleur = "bleu" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown30
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown29
                    End If
                End If

            Case "juge4"
                If couleur = "rouge" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown7
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown8
                    End If
                ElseIf couleur = "bleu" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown28
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown27
                    End If
                End If

            Case "juge5"
                If couleur = "rouge" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown9
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown10
                    End If
                ElseIf couleur = "bleu" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown26
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown25
                    End If
                End If

            Case "juge6"
                If couleur = "rouge" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown11
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown12
                    End If
                ElseIf couleur = "bleu" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown24
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown23
                    End If
                End If

            Case "juge7"
                If couleur = "rouge" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown13
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown14
                    End If
                ElseIf couleur = "bleu" Then
                    If typeNote.Contains("athlet") Then
                        Return NumericUpDown22
                    ElseIf typeNote.Contains("techni") Then
                        Return NumericUpDown21
                    End If
                End If

        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the first IPv4 address in the order the DNS lookup of this machine's name lists
    ''' them; with several network adapters only that first one is shown. When none exists, the
    ''' French text is returned and appears as is in Label48.
    ''' </summary>
    Private Function GetLocalIPv4() As String
        Dim host = Dns.GetHostEntry(Dns.GetHostName())
        For Each ip As IPAddress In host.AddressList
            If ip.AddressFamily = AddressFamily.InterNetwork Then
                Return ip.ToString()
            End If
        Next
        Return "IP non trouvée"
    End Function
    Private Sub AfficherPort()
        ' Written out by hand, so it must be changed together with the port 5000 used in Serveur,
        ' EcouterMessages and StartServer.
        Label50.Text = "5000"
    End Sub

    ''' <summary>
    ''' The order of steps matters. The TCP server and the Bluetooth port are started first, the
    ''' count-down controls are set before SetInitialTime reads them, and isLoading is cleared only
    ''' at the end. Until then, START_TIMER and Button18 leave their timers stopped.
    ''' </summary>
    Public Sub Kumite_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' When display settings change, ResolutionChanged stretches every open Form2 over its
        ' screen again.
        AddHandler SystemEvents.DisplaySettingsChanged, AddressOf ResolutionChanged

        Me.StartPosition = FormStartPosition.Manual
        ' The working area leaves out the taskbar, so the window's corner lands on the usable part
        ' of the first screen.
        Me.Location = Screen.AllScreens(0).WorkingArea.Location

        Me.AutoScaleMode = AutoScaleMode.Dpi
        Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.AutoScroll = True
        Timer17.Interval = 100
        Timer17.Start()
        cursorLockTimer.Interval = 100
        cursorLockTimer.Start()
        ' Serveur binds port 5000 at this point, before the Bluetooth setup, so a bind failure
        ' throws out of Load.
        Serveur()
        Label48.Text = GetLocalIPv4()
        AfficherPort()

        Dim portHC05 As String = TrouverPortBluetooth("HC-05")

        ' A Nothing result means no port was found; the welcome pop-up is shown instead of opening
        ' a connection.
        If portHC05 IsNot Nothing Then
            ' Connexion auto si dongle trouvé
            bluetoothPort.PortName = portHC05
            ' This path sets only the name and speed, unlike StartBluetoothServer, which also sets
            ' NewLine to CrLf; ReadLine in bluetoothPort_DataReceived splits lines on whatever
            ' NewLine the port holds.
            bluetoothPort.BaudRate = 9600

            Try
                bluetoothPort.Open()
                MessageBox.Show("Bluetooth connecté via " & portHC05)
            Catch ex As Exception
                MessageBox.Show("Erreur ouverture Bluetooth : " & ex.Message)
            End Try
        Else
            ' Sinon afficher pop-up
            Dim popup As New FormPopupMessage("Bienvenue", 2000)
            ' ShowDialog makes the rest of Load wait until the pop-up closes.
            popup.ShowDialog()
        End If
        ListerPortsBluetoothDansListBox(ListBoxBluetooth)
        screen = Screen.AllScreens(0)
        gagnantBleu = New Form4()
        gagnantRouge = New Form3()
        tatami = New Form6()

        ' 1. Initialiser les variables
        MDX.Started = False
        MDX.Reset = False

        ' Two minutes and zero seconds; SetInitialTime reads these two values, so they must be set
        ' before it is called.
        NumericUpDown5.Value = 2
        NumericUpDown6.Value = 0

        SetInitialTime()

        Label27.ForeColor = Color.White
        Label28.ForeColor = Color.White

        Button85.Text = "Activé"
        Button85.BackColor = Color.LightGreen
        Button85.ForeColor = Color.Black

        Button86.Text = "Activé"
        Button86.BackColor = Color.LightGreen
        Button86.ForeColor = Color.Black

        Button101.Select()
        Button101.Text = "3 Juges activé"
        Button101.BackColor = Color.Green
        Button101.ForeColor = Color.Black

        ' Only the first three judge panels are shown, matching the "3 Juges activé" label and
        ' juges3Actif below.
        Panel30.Visible = True
        Panel29.Visible = True
        Panel28.Visible = True
        Panel27.Visible = False
        Panel26.Visible = False
        Panel25.Visible = False
        Panel24.Visible = False

        Button108.Text = "Afficher le temps"
        ' Runs over whatever kata windows exist when the form loads; with an empty list nothing
        ' happens.
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel22visible(Button108.Enabled)
            kataForm.UpdateLabel23visible(Button108.Enabled)
        Next
        Button108.BackColor = Color.Gray

        Button110.Select()
        Button110.Text = "3 Juges activé"
        Button110.BackColor = Color.Green
        Button110.ForeColor = Color.Black

        Panel11.Visible = True
        Panel10.Visible = True
        Panel9.Visible = True
        Panel8.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel20.Visible = True
        Panel17.Visible = True
        Panel16.Visible = True
        Panel9.Visible = True
        Panel15.Visible = False
        Panel14.Visible = False
        Panel13.Visible = False
        Panel12.Visible = False

        low1.Text = "--"
        low2.Text = "--"
        low3.Text = "--"
        low4.Text = "--"
        high1.Text = "--"
        high2.Text = "--"
        high3.Text = "--"
        high4.Text = "--"

        RadioButton1.Checked = True
        juges3Actif = True
        Timer15.Interval = 10
        Timer16.Interval = 300
        CheckBox15.Checked = True
        ' currentTime must hold a value before UpdateDisplay draws it; it starts at two minutes.
        targetTime = New TimeSpan(0, 2, 0)
        currentTime = targetTime
        CheckBoxAlarm4.Checked = True
        UpdateDisplay() ' Affichage initial

        ' Each colour change time comes from three hour/minute/second controls: 0, 1 and 30 give
        ' 00:01:30.
        redChangeTime = New TimeSpan(Convert.ToInt32(NudRedH.Value), Convert.ToInt32(NudRedM.Value), Convert.ToInt32(NudRedS.Value))
        blueChangeTime = New TimeSpan(Convert.ToInt32(NudBlueH.Value), Convert.ToInt32(NudBlueM.Value), Convert.ToInt32(NudBlueS.Value))
        yellowChangeTime = New TimeSpan(Convert.ToInt32(NudYellowH.Value), Convert.ToInt32(NudYellowM.Value), Convert.ToInt32(NudYellowS.Value))
        greenChangeTime = New TimeSpan(Convert.ToInt32(NudGreenH.Value), Convert.ToInt32(NudGreenM.Value), Convert.ToInt32(NudGreenS.Value))
        CheckBoxRed.Checked = True
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel40(NumericUpDown3.Value)
        Next
        Button2.Text = "Afficher pointage"
        Button2.BackColor = Color.Green

        AddHandler DataGridView1.CellFormatting, AddressOf DataGridView1_CellFormatting_1
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.RowHeadersVisible = False
        DataGridView3.AllowUserToAddRows = False
        DataGridView3.RowHeadersVisible = False
        ' From here on, START_TIMER commands and Button18 may start their timers.
        isLoading = False
        ' Captured after the scaling settings above, so later code compares against the size the
        ' window had at the end of loading.
        originalSize = Me.Size
        alarmTimer = New System.Windows.Forms.Timer()
        ' The control holds seconds and the timer needs milliseconds: 5 gives 5000. The timer is
        ' only built here, not started.
        alarmTimer.Interval = Convert.ToInt32(NumericUpDown76.Value) * 1000
        AddHandler alarmTimer.Tick, AddressOf alarmTimer_Tick
        TatamiForms = New List(Of Form6)()
        CheckBox16.Checked = False
    End Sub
    ''' <summary>
    ''' Each Form2 still open is made to cover the whole screen that holds most of it; entries that
    ''' are Nothing or already disposed are skipped.
    ''' </summary>
    Private Sub ResolutionChanged(sender As Object, e As EventArgs)
        For Each form2Instance As Form2 In form2Instances
            If form2Instance IsNot Nothing AndAlso Not form2Instance.IsDisposed Then
                Dim targetScreen As Screen = Screen.FromControl(form2Instance)
                form2Instance.Bounds = targetScreen.Bounds
            End If
        Next
    End Sub
    Public Sub Serveur()
        ' Binding and starting happen on the calling thread so a failure to bind surfaces at once;
        ' only the accept loop in ListenForClients runs on the new thread.
        listener = New TcpListener(IPAddress.Any, 5000)
        listener.Start()
        listenerThread = New Thread(AddressOf ListenForClients)
        ' A background thread doesn't keep the process alive once the window closes.
        listenerThread.IsBackground = True
        listenerThread.Start()
    End Sub
    'demarrage du serveur
    Private Sub StartServer()
        ' Binds port 5000 as well and never returns: each client is added to the shared clients
        ' list under its lock, which HandleClientComm and EnvoyerMessageAClients also take, and
        ' then gets a background thread of its own.
        Listener1 = New TcpListener(IPAddress.Any, 5000)
        Listener1.Start()
        While True
            Dim client = Listener1.AcceptTcpClient()
            SyncLock clients
                clients.Add(client)
            End SyncLock
            Dim clientThread As New Thread(Sub() HandleClientComm(client))
            clientThread.IsBackground = True
            clientThread.Start()
        End While
    End Sub
    'communication avec client
    Private Sub HandleClientComm(client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        ' In VB the bound is the last index, so this buffer holds 1025 bytes.
        Dim buffer(1024) As Byte
        Dim bytesRead As Integer
        Try
            ' Each Read result is taken as one whole command, so HandleCommand matches only when a
            ' command arrives alone in one read with nothing around it, for example exactly
            ' "rouge_juge1" with no line ending.
            While client.Connected
                bytesRead = stream.Read(buffer, 0, buffer.Length)
                ' Read returns 0 once the remote side closes its end, which ends the loop.
                If bytesRead <= 0 Then Exit While

                Dim message As String = Encoding.UTF8.GetString(buffer, 0, bytesRead)
                ' Invoke waits until HandleCommand finishes on the window's thread, including any
                ' message box it opens, before this thread reads again.
                Me.Invoke(Sub()
                              HandleCommand(message)
                          End Sub)
            End While
        Catch
        Finally
            ' Whatever ends the loop, an error or a normal close, the client leaves the shared
            ' list under the lock and is closed.
            SyncLock clients
                clients.Remove(client)
            End SyncLock
            client.Close()
        End Try
    End Sub
    'envoie au client
    Private Sub EnvoyerMessageAClients(message As String)
        ' A line feed is added so receivers can read one message per line.
        Dim data As Byte() = Encoding.UTF8.GetBytes(message & vbLf)
        SyncLock clients
            ' Looping over a copy lets a client whose write fails be removed from the real list in
            ' the middle of the loop. The lock is held during every write, so a slow client also
            ' delays threads adding or removing clients.
            For Each client As TcpClient In clients.ToList()
                Try
                    If client.Connected Then
                        Dim stream As NetworkStream = client.GetStream()
                        stream.Write(data, 0, data.Length)
                        stream.Flush()
                    End If
                Catch
                    clients.Remove(client)
                End Try
            Next
        End SyncLock
    End Sub
    Private Sub HandleCommand(msg As String)
        ' The text must match a case exactly; a matching command clicks the button in code, so
        ' that button's own Click handler does the work.
        Select Case msg
            Case "rouge_juge1"
                Button87.PerformClick()
            Case "bleu_juge1"
                Button94.PerformClick()
            Case Else
                MsgBox("Commande inconnue : " & msg)
        End Select
    End Sub
    Private Sub StartBluetoothServer()

        ' The port name is fixed here, while Kumite_Load picks the port from TrouverPortBluetooth.
        bluetoothPort.PortName = "COM5" ' Port du dongle (vu dans le gestionnaire de périphériques Windows)
        bluetoothPort.BaudRate = 9600
        bluetoothPort.NewLine = vbCrLf

        Try
            bluetoothPort.Open()
        Catch ex As Exception
            MessageBox.Show("Erreur ouverture Bluetooth : " & ex.Message)
        End Try

    End Sub


    Private Sub bluetoothPort_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles bluetoothPort.DataReceived
        ' DataReceived is raised on a thread other than the window's. ReadLine waits until a full
        ' NewLine-terminated line has arrived, and Invoke then runs the command on the window's
        ' thread.
        Dim incomingData As String = bluetoothPort.ReadLine().Trim()
        Me.Invoke(Sub()
                      TraiterCommande(incomingData)
                  End Sub)
    End Sub
    Private Sub TraiterCommande(commande As String)
        ' Uppercasing first lets "start_timer" and "START_TIMER" both match.
        Select Case commande.ToUpper()
            Case "START_TIMER"
                ' Ignored while the form is still loading, so a command received during Load
                ' cannot start Timer1.
                If Not isLoading Then
                    Timer1.Start()
                End If
            Case "STOP_TIMER"
                Timer1.Stop()
            Case "RESET"
                Label1.Text = "00:00"
            Case "SCORE_ROUGE+"
                ' The label must hold an integer: "3" becomes "4", while any other text makes
                ' Integer.Parse throw.
                Label3.Text = (Integer.Parse(Label3.Text) + 1).ToString()
            Case "SCORE_BLEU+"
                Label4.Text = (Integer.Parse(Label4.Text) + 1).ToString()
            Case Else
                MessageBox.Show("Commande inconnue : " & commande)
        End Select
    End Sub
    Private Sub RechargerDansLesTextBoxDepuisDGV()
        ' The file is looked for next to the executable.
        Dim filePath As String = System.IO.Path.Combine(Application.StartupPath, "kumite.csv")

        ' With no file, seven empty columns are added to DataGridView4 and nothing is loaded;
        ' otherwise ChargerKumiteDepuisCSV fills it from the file.
        If Not IO.File.Exists(filePath) Then
            DataGridView4.Columns.Add("TextBox1", "TextBox1")
            DataGridView4.Columns.Add("TextBox2", "TextBox2")
            DataGridView4.Columns.Add("Label1", "Label1")
            DataGridView4.Columns.Add("NomRouge", "NomRouge")
            DataGridView4.Columns.Add("EquipeRouge", "EquipeRouge")
            DataGridView4.Columns.Add("TextBox4", "TextBox4")
            DataGridView4.Columns.Add("TextBox3", "TextBox3")
            Return
        End If
        ChargerKumiteDepuisCSV(filePath)
    End Sub

    Private Sub SetInitialTime()
        ' TimeSpan carries overflow over, so 2 minutes and 75 seconds give 3:15.
        tempsRestant = New TimeSpan(0, Convert.ToInt32(NumericUpDown5.Value), Convert.ToInt32(NumericUpDown6.Value))
        ' Label27 gets minutes and seconds plus a trailing space and Label28 two spaces and the
        ' tenths digit: two minutes shows "02:00 " and "  0". Button18 parses both back, and
        ' Integer.Parse ignores the surrounding spaces.
        Label27.Text = tempsRestant.ToString("mm\:ss\ ")
        Label28.Text = tempsRestant.ToString("\ \ f")
    End Sub

    Private _Form8Ref As Form8
    Public Property Form8Ref As Form8
        Get
            Return _Form8Ref
        End Get
        Set(value As Form8)
            _Form8Ref = value
        End Set
    End Property
    ''' <summary>
    ''' Starts or resumes the count-down from the time on screen. "01:30 " and "  5" give 60000 +
    ''' 30000 + 5 × 100 = 90500 ms, because Label28 holds tenths of a second.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim min As Integer
        Dim sec As Integer

        Dim ref() As String = Label27.Text.Split(":")

        min = Integer.Parse(ref(0))
        sec = Integer.Parse(ref(1))

        Dim refi As Integer = Integer.Parse(Label28.Text)
        refi = refi * 100

        totalMilliseconds = (min * 60 * 1000) + (sec * 1000) + refi

        alarmeActive = True

        horlogeMain.Restart()

        ' Démarrer le chronomètre si ce n'est pas déjà fait
        If timerMain.Enabled = False Then
            ' Si on vient d'une pause, ne pas réinitialiser les alarmes
            If estEnPause Then
                ' After a pause SetInitialTime is skipped, so the count-down resumes from the time
                ' shown instead of the preset.
                estEnPause = False
            Else
                ' Réinitialiser le temps seulement si ce n'est pas une reprise après pause
                SetInitialTime()
                ' Cleared only on a fresh start, so the 15-second alarm can play again in the new
                ' round.
                alarmeJouee15s = False ' Reset pour éviter de rejouer l'alarme après un redémarrage
            End If

            ' Activer l'alarme à nouveau
            alarmeActive = True

            ' Démarrer le Timer principal
            If Not isLoading Then
                ' timerMain is started only once the form has finished loading.
                timerMain.Start()
            End If


            ' Changement des couleurs en fonction du temps restant
            If tempsRestant.TotalSeconds >= 15 Then
                ' The colour depends on the time left: 20 s shows yellow, 14 s shows red.
                Label27.ForeColor = Color.Yellow
                Label28.ForeColor = Color.Yellow

            Else
                Label27.ForeColor = Color.Red
                Label28.ForeColor = Color.Red

            End If
        End If


        ' Runs on every click, also when the timer was already running, and leaves both labels
        ' yellow.
        Label27.ForeColor = Color.Yellow
        Label28.ForeColor = Color.Yellow

        ' Mettre à jour les couleurs de tous les Form2 existants
        UpdateAllForm2Colors(Color.Yellow)


        'Statut marche
        For Each form2 In form2Instances
            form2.UpdateLabel22jaune(Button18.Enabled)
        Next
        For Each form2 In form2Instances

            form2.UpdateLabel23jaune(Button18.Enabled)

        Next
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel22jaune(Button108.Enabled)
        Next
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel23jaune(Button108.Enabled)
        Next

        'alarme a chaque tour du chrono
        Timer15.Interval = 10
        ' Both alarm timer intervals are set again on each start, so changes made elsewhere don't
        ' carry over into a new round.
        Timer16.Interval = 300
        CheckBoxAlarm1.Checked = True
        ' The saved sound is used only if its file exists; otherwise audioPath keeps its previous
        ' value.
        If IO.File.Exists(My.Settings.AlarmSoundPath) Then
            audioPath = My.Settings.AlarmSoundPath
        End If
    End Sub


    ''' <summary>
    ''' Pauses the count-down. estEnPause is set only when timerMain was really running, so the next
    ''' Button18 click resumes rather than resets only after an actual pause.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Button33.Enabled = True
        ' Arrêter le chrono s'il tourne
        If timerMain.Enabled Then

            Label27.ForeColor = Color.White
            Label28.ForeColor = Color.White
            timerMain.Stop()
            estEnPause = True ' Indique qu'on est en pause

        End If

        Label27.ForeColor = Color.White
        Label28.ForeColor = Color.White
        ' Mettre à jour les couleurs de tous les Form2 existants
        UpdateAllForm2Colors(Color.White)


        'statut pause
        For Each form2 In form2Instances
            form2.UpdateLabel22Blanc(Button19.Enabled)
        Next
        For Each form2 In form2Instances
            form2.UpdateLabel23Blanc(Button19.Enabled)
        Next
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel22Blanc(Button19.Enabled)
        Next
        For Each kataForm As Form10 In Kata1Forms
            kataForm.UpdateLabel23Blanc(Button19.Enabled)
        Next
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub CheckBox1_CheckedChanged_1(sender As Object, e As EventArgs)
        ' Unchecking CheckBox1 clears CheckBox2 to CheckBox5, while checking it leaves them as
        ' they are.
        If CheckBox1.Checked Then
        Else
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs)
        ' Checking CheckBox8 checks CheckBox10 and CheckBox9, and unchecking it clears CheckBox7
        ' and CheckBox6; the two branches act on different boxes.
        If CheckBox8.Checked Then
            CheckBox10.Checked = True
            CheckBox9.Checked = True
        Else
            CheckBox7.Checked = False
            CheckBox6.Checked = False
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs)
    End Sub

End Class
