Imports System.IO.Ports
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' The Bluetooth remote: the HC-05 lookup in the registry and the commands of
''' TraiterCommande. Mono never raises SerialPort.DataReceived, so the commands
''' are given to the private TraiterCommande by reflection, as bluetoothPort_DataReceived would.
''' </summary>
<TestFixture>
Public Class BluetoothTests
    Private Const Bthport As String = "SYSTEM\CurrentControlSet\Services\BTHPORT"
    Private Const Appareil As String = Bthport & "\Parameters\Devices\98d3310000f7"

    Private k As Kumite
    Private textesAvant As String()
    Private chronoAvant As Boolean

    <SetUp>
    Public Sub Noter()
        k = Console()
        textesAvant = {k.Label1.Text, k.Label3.Text, k.Label4.Text}
        chronoAvant = k.Timer1.Enabled
    End Sub

    <TearDown>
    Public Sub Remettre()
        k.Label1.Text = textesAvant(0)
        k.Label3.Text = textesAvant(1)
        k.Label4.Text = textesAvant(2)
        k.Timer1.Enabled = chronoAvant
    End Sub

    <Test>
    Public Sub SansAppareilHC05DansLeRegistreAucunPort()
        Assert.IsNull(k.TrouverPortBluetooth("HC-05"), "an HC-05 device is left under HKLM\" & Bthport & " in Mono's registry")
    End Sub

    <Test>
    Public Sub AvecAppareilHC05LePremierPortQuiSOuvre()
        ' The first key of the path that is missing now is the one to delete afterwards.
        Dim parties = Appareil.Split("\"c)
        Dim aEffacer = Enumerable.Range(1, parties.Length).Select(Function(n) String.Join("\", parties.Take(n))) _
            .FirstOrDefault(Function(c) Registry.LocalMachine.OpenSubKey(c) Is Nothing)
        Using cle = Registry.LocalMachine.CreateSubKey(Appareil)
            cle.SetValue("Name", "HC-05")
        End Using
        Dim port As String
        Try
            port = k.TrouverPortBluetooth("HC-05")
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(If(aEffacer, Appareil))
        End Try
        ' Any listed port that opens is taken, whatever is behind it: here /dev/ttyS0, or the
        ' socat link if Mono could open it (Mono lists the newest /dev entries first).
        Assert.That(SerialPort.GetPortNames(), Has.Member(port))
        Using essai As New SerialPort(port)
            Assert.DoesNotThrow(Sub() essai.Open())
        End Using
    End Sub

    <Test>
    Public Sub StartEtStopTimerMenentLeChronoQuelleQueSoitLaCasse()
        k.Timer1.Stop()
        Commande("START_TIMER")
        Assert.IsTrue(k.Timer1.Enabled)
        Commande("stop_timer")
        Assert.IsFalse(k.Timer1.Enabled)
    End Sub

    <Test>
    Public Sub ResetRemetLabel1AZero()
        k.Label1.Text = "01:30"
        Commande("RESET")
        Assert.AreEqual("00:00", k.Label1.Text)
    End Sub

    <Test>
    Public Sub LesScoresAjoutentUnAuCompteurDeLeurCote()
        k.Label3.Text = "2"
        k.Label4.Text = "5"
        Commande("SCORE_ROUGE+")
        Assert.AreEqual({"3", "5"}, {k.Label3.Text, k.Label4.Text})
        Commande("SCORE_BLEU+")
        Assert.AreEqual({"3", "6"}, {k.Label3.Text, k.Label4.Text})
        Assert.AreSame(k.Label3.Parent, k.Label32.Parent, "les compteurs ont leur légende sur leur onglet")
    End Sub

    <Test>
    Public Sub CommandeInconnueAfficheUnMessage()
        Assert.AreEqual("Commande inconnue : Hello", TexteDuDialogue(Sub() Commande("Hello")))
    End Sub

    ''' <summary>Gives one line to the private TraiterCommande, as bluetoothPort_DataReceived does.</summary>
    Private Sub Commande(ligne As String)
        GetType(Kumite).GetMethod("TraiterCommande", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(k, {ligne})
    End Sub

    ''' <summary>
    ''' Runs an action that opens a modal dialog, closes the dialog from a WinForms Timer and returns
    ''' its text (Mono's MessageBox form keeps it in the private field msgbox_text; another dialog
    ''' gives its title). Nothing when no dialog came.
    ''' </summary>
    Private Shared Function TexteDuDialogue(action As Action) As String
        Dim texte As String = Nothing
        Using minuteur As New Timer With {.Interval = 100}
            AddHandler minuteur.Tick,
                Sub()
                    Dim dialogue = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                    If dialogue Is Nothing Then Return
                    Dim champ = dialogue.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    texte = If(champ Is Nothing, dialogue.Text, CStr(champ.GetValue(dialogue)))
                    dialogue.Close()
                End Sub
            minuteur.Start()
            action()
        End Using
        Return texte
    End Function
End Class
