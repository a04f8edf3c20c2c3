' Holds the state of a Windows Forms window: TCP listeners and a worker thread, a kernel32 call
' that can keep the display and system awake, references to other forms, countdown and alarm
' TimeSpans, snapshots of exported grid rows, and the designer-built controls and timers. No code
' runs in these declarations, so every field starts at its type's default (Nothing, False, 0,
' Color.Empty or TimeSpan.Zero) until it is assigned. Controls are declared WithEvents so Handles
' clauses can attach to them. The Forms timers raise Tick on the UI thread, while the listener
' thread runs apart from it and must marshal any control access.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Management
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Threading
Imports BunifuAnimatorNS
Imports ClosedXML.Excel
Imports MediaPlayer
Imports Newtonsoft.Json
Imports DataGridView = System.Windows.Forms.DataGridView
Imports DataGridViewButtonColumn = System.Windows.Forms.DataGridViewButtonColumn
Imports DataGridViewColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode
Imports DataGridViewTextBoxColumn = System.Windows.Forms.DataGridViewTextBoxColumn
Imports File = System.IO.File
Imports TextBox = System.Windows.Forms.TextBox

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Kumite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three TcpListener fields (this one, Listener1 and listener) are independent objects.
    ''' Stopping or replacing one leaves any other that was started still listening, so each needs
    ''' its own Stop call to release its socket.
    ''' </summary>
    Private tcpListener As TcpListener
    ''' <summary>
    ''' Code on this thread runs off the UI thread, so it must reach controls through Invoke or
    ''' BeginInvoke; WinForms' default cross-thread checks throw otherwise. A Thread is a foreground
    ''' thread unless IsBackground is set, and a foreground thread keeps the process alive after the
    ''' form closes until it returns.
    ''' </summary>
    Private listenerThread As Thread
    Private Listener1 As TcpListener
    ''' <summary>
    ''' SetLastError:=True lets Marshal.GetLastWin32Error report why a call failed. The function
    ''' returns the previous execution state, or 0 on failure. UInteger matches the native 32-bit
    ''' flags argument and result.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="SetThreadExecutionState", SetLastError:=True)>
    Private Shared Function SetThreadExecutionState(ByVal esFlags As UInteger) As UInteger
    End Function

    ''' <summary>
    ''' The UI suffix keeps this an unsigned constant; without it &amp;H80000000 is a negative
    ''' Integer literal that cannot be converted to UInteger in a constant. ES_CONTINUOUS makes a
    ''' requested state last until the next call, instead of only resetting the idle timer once.
    ''' </summary>
    Private Const ES_CONTINUOUS As UInteger = &H80000000UI
    ''' <summary>
    ''' Flags are combined with Or: ES_CONTINUOUS Or ES_DISPLAY_REQUIRED Or ES_SYSTEM_REQUIRED gives
    ''' &amp;H80000003, which keeps both the display and the system awake. Passing ES_CONTINUOUS
    ''' alone (&amp;H80000000) clears them again.
    ''' </summary>
    Private Const ES_DISPLAY_REQUIRED As UInteger = &H2UI
    Private Const ES_SYSTEM_REQUIRED As UInteger = &H1UI
    ''' <summary>
    ''' The fully qualified type binds this field to System.Media, whatever names the imported
    ''' MediaPlayer namespace exposes.
    ''' </summary>
    Private player As System.Media.SoundPlayer
    Private fullscreen As Boolean
    ''' <summary>
    ''' VB names are case-insensitive, so inside this class the bare name Screen in an expression
    ''' finds this field before the WinForms type. Use System.Windows.Forms.Screen to reach shared
    ''' members such as PrimaryScreen without going through an instance.
    ''' </summary>
    Private screen As Screen
    Private Minuteur1 As Form8
    Private KataForms As Form10
    ''' <summary>
    ''' Each form reference stays Nothing until a form is created. A form that is closed, rather
    ''' than hidden, is disposed, and calling Show on it again throws ObjectDisposedException, so
    ''' check IsDisposed before reusing a reference.
    ''' </summary>
    Private gagnantRouge As Form3
    Private gagnantBleu As Form4
    Private tatami As Form6
    ''' <summary>
    ''' Minuteur and KataForms share the type Form10. They are separate references and may hold
    ''' different instances or the same one, so closing through one can dispose the object the other
    ''' still points to.
    ''' </summary>
    Private Minuteur As Form10
    ''' <summary>
    ''' Starts as Color.Empty, not black. Color.Empty.IsEmpty is True and Color.Empty.ToArgb() is 0,
    ''' which tells an unset colour apart from a chosen one.
    ''' </summary>
    Private currentClr As Color
    Private PointLabel As Label
    ''' <summary>
    ''' Starts as Nothing; String.IsNullOrEmpty treats Nothing and "" alike.
    ''' </summary>
    Private point_label_screen As String
    Private PointLabel2 As Label
    ''' <summary>
    ''' TimeSpan fields start at TimeSpan.Zero. Component and total properties differ:
    ''' TimeSpan.FromSeconds(90).Minutes is 1 and .Seconds is 30, while TotalMinutes is 1.5.
    ''' Subtraction can go below zero: 5 s minus 10 s gives -00:00:05.
    ''' </summary>
    Private timeRemaining As TimeSpan

    Private tempsRestant As TimeSpan
    Private tempsRestantMin As TimeSpan
    Private tempsRestantKat As TimeSpan

    ''' <summary>
    ''' Each list entry holds one row as a String-keyed map of Object values. All the snapshot lists
    ''' stay Nothing until assigned, so a comparison against them must treat Nothing as no earlier
    ''' export.
    ''' </summary>
    Private LastExportedDataGrid1 As List(Of Dictionary(Of String, Object))  ' Copie du contenu exporté de DataGridView1
    Private LastExportedDataGrid2 As List(Of Dictionary(Of String, Object))  ' Copie du contenu exporté de DataGridView2
    Private LastExportedDataGridForm12 As List(Of Dictionary(Of String, Object))  ' Copie du contenu exporté de Form12.DataGridView1
    Private LastExportedDataGridForm13 As List(Of Dictionary(Of String, Object))  ' Copie du contenu exporté de Form13.DataGridView1
    ''' <summary>
    ''' Same row-snapshot shape as the three lists above, held for Form14's grid, and likewise
    ''' Nothing until assigned.
    ''' </summary>
    Private LastExportedDataGridForm14 As List(Of Dictionary(Of String, Object))
    Private dureeTotale As TimeSpan
    Private listener As TcpListener
    ''' <summary>
    ''' Closing or disposing a TcpClient also closes the NetworkStream obtained from it. A read on
    ''' that stream returns 0 bytes once the remote side has closed the connection.
    ''' </summary>
    Private clientSocket As TcpClient
    ''' <summary>
    ''' Starts as an empty Size of 0 by 0, so a size restored from it before a value is stored would
    ''' collapse the window.
    ''' </summary>
    Private originalSize As Size
    ''' <summary>
    ''' Nothing until a button is stored; compare it with Is, since Button does not override
    ''' equality.
    ''' </summary>
    Private boutonActif As Button
    Private fenetreForm12 As Form12
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Private valeur As Integer

    ''' <summary>
    ''' TimeSpan comparison is exact to the tick (100 ns). Values built from different sources may
    ''' never be exactly equal, so &gt;= or &lt;= catches a crossing that = can miss; for example,
    ''' 00:00:59.9 never equals 00:01:00.
    ''' </summary>
    Private targetTime As TimeSpan
    Private alarmTime As TimeSpan
    Private colorChangeTime As TimeSpan
    Private currentTime As TimeSpan
    ''' <summary>
    ''' Four independent alarm values; each is TimeSpan.Zero until assigned, so an unset alarm is
    ''' indistinguishable from one set to zero.
    ''' </summary>
    Private alarm1Time As TimeSpan
    Private alarm2Time As TimeSpan
    Private alarm3Time As TimeSpan
    Private alarm4Time As TimeSpan

    ''' <summary>
    ''' The four colour-change times follow the same rule: TimeSpan.Zero means either unset or a
    ''' change at zero.
    ''' </summary>
    Private redChangeTime As TimeSpan
    Private blueChangeTime As TimeSpan
    Private yellowChangeTime As TimeSpan
    Private greenChangeTime As TimeSpan

    Private monUC12 As UC_Form12

    ''' <summary>
    ''' The designer's container for non-control components such as the Forms timers; disposing it
    ''' disposes every component it holds.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches Handles-clause handlers from the old
    ''' object and attaches them to the new one. NumericUpDown.Value is Decimal and must lie between
    ''' Minimum and Maximum, by default 0 and 100: assigning 120 throws ArgumentOutOfRangeException,
    ''' and CInt is needed to get an Integer.
    ''' </summary>
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String; numeric input must be parsed before use, and an empty box
    ''' yields "".
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl6 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    ''' <summary>
    ''' Integer.TryParse("", n) returns False and sets n to 0, while TryParse("07", n) gives 7.
    ''' Parsing the minute and second boxes this way avoids the exception that CInt("") throws.
    ''' </summary>
    Friend WithEvents TextBoxSeconde As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMinute As System.Windows.Forms.TextBox
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    ''' <summary>
    ''' Forms timers raise Tick on the UI thread through the message loop, and only while Enabled is
    ''' True. Long work in one handler blocks the UI and delays every other timer's ticks.
    ''' </summary>
    Friend WithEvents TimerFL As System.Windows.Forms.Timer
    Friend WithEvents timerMain As System.Windows.Forms.Timer
    Friend WithEvents Timer11 As System.Windows.Forms.Timer
    Friend WithEvents Timer12 As System.Windows.Forms.Timer
    Friend WithEvents Timer13 As System.Windows.Forms.Timer
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents TabControl7 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Button84 As System.Windows.Forms.Button
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents Button82 As System.Windows.Forms.Button
    Friend WithEvents Button83 As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button85 As System.Windows.Forms.Button
    Friend WithEvents Button86 As System.Windows.Forms.Button
    Friend WithEvents Button89 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Button87 As System.Windows.Forms.Button
    Friend WithEvents Button93 As System.Windows.Forms.Button
    Friend WithEvents Button92 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents Button97 As System.Windows.Forms.Button
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button96 As System.Windows.Forms.Button
    Friend WithEvents Button95 As System.Windows.Forms.Button
    Friend WithEvents Button94 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button100 As System.Windows.Forms.Button
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents Button98 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents Button109 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button132 As System.Windows.Forms.Button
    Friend WithEvents Button133 As System.Windows.Forms.Button
    Friend WithEvents Button134 As System.Windows.Forms.Button
    Friend WithEvents Button135 As System.Windows.Forms.Button
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Button137 As System.Windows.Forms.Button
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Button136 As System.Windows.Forms.Button
    Friend WithEvents Label206 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows added while the grid is bound to a DataSource must go through that source; Rows.Add
    ''' throws InvalidOperationException on a bound grid.
    ''' </summary>
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Button138 As System.Windows.Forms.Button
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    ''' <summary>
    ''' Interval is in milliseconds and must be greater than 0; setting 0 throws
    ''' ArgumentOutOfRangeException. A Tick can arrive up to an interval later than requested, so
    ''' timing based on counting ticks drifts.
    ''' </summary>
    Friend WithEvents alarmTimer As System.Windows.Forms.Timer
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown76 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Each item is displayed through its ToString unless DisplayMember is set. SelectedItem is
    ''' Nothing when nothing is selected.
    ''' </summary>
    Friend WithEvents ListBoxBluetooth As System.Windows.Forms.ListBox
    Friend WithEvents Button139 As System.Windows.Forms.Button
    Friend WithEvents Label212 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Enabled to False stops further Ticks, but a Tick already queued in the message loop
    ''' can still run once.
    ''' </summary>
    Friend WithEvents cursorLockTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Checked reads True for both CheckState.Checked and CheckState.Indeterminate when ThreeState
    ''' is used; read CheckState to tell them apart.
    ''' </summary>
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Button140 As System.Windows.Forms.Button
    Friend WithEvents Timer17 As System.Windows.Forms.Timer
    Friend WithEvents TimerExporter As System.Windows.Forms.Timer
    ''' <summary>
    ''' Clicks on a button column raise the grid's CellContentClick and CellClick events, not a
    ''' Button Click event. A handler must check e.ColumnIndex and skip e.RowIndex = -1, which is
    ''' the header row.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' The order of these field declarations does not set column order; the grid shows columns by
    ''' the order they are added and their DisplayIndex.
    ''' </summary>
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
