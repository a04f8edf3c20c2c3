Imports System.Net
Imports System.Net.Sockets
Imports System.Threading.Tasks

''' <summary>
''' The remote control on port 5000 (one command a line) and the records sent to another console.
''' </summary>
<TestFixture>
Public Class ReseauTests
    Private Shared Function Envoyer(ParamArray lignes As String()) As TcpClient
        ' The client is returned open, so the caller's Using keeps the connection until its
        ' assertions are done.
        Dim client As New TcpClient("127.0.0.1", 5000)
        Dim flux = client.GetStream()
        For Each ligne In lignes
            ' Each command is UTF-8 text ended by a line feed.
            Dim octets = Text.Encoding.UTF8.GetBytes(ligne & vbLf)
            flux.Write(octets, 0, octets.Length)
        Next
        Return client
    End Function

    <Test>
    Public Sub LesCommandesDeChaqueFamilleAgissentSurLaFenetre()
        Dim k = Console()
        ' A remote click acts like the operator's: on a button of the tab that is shown.
        k.TabControl1.SelectedTab = k.TabPage1
        k.Button32.PerformClick()
        ' Val reads the leading number of the score text, so a non-numeric text counts as 0.
        Dim avant = Val(k.PointageRouge.Text)
        k.Button10.PerformClick()
        ' Only the last command's effect is awaited; the assertions after it expect the three
        ' earlier ones to have acted by then.
        Using Envoyer("kumite-button5", "kumite-checkbox1-1", "kumite-button48", "note-1-rouge-athletique-8.5")
            ' The note is sent with a dot, and the test expects it as 8.5 even under fr-FR.
            Assert.IsTrue(Attendre(Function() k.NumericUpDown20.Value = 8.5D))
        End Using
        Assert.AreEqual(avant + 3, Val(k.PointageRouge.Text))
        Assert.AreEqual("0", k.PointageBleu.Text, "kumite-button48 retire l'ippon bleu")
        Assert.IsTrue(k.CheckBox1.Checked)
        k.Button9.PerformClick()
        Using Envoyer("kumite-resetscores")
            Assert.IsTrue(Attendre(Function() k.PointageRouge.Text = "0" And k.PointageBleu.Text = "0"))
        End Using
        k.TabControl1.SelectedTab = k.TabPage13
        k.TabControl7.SelectedTab = k.TabPage14
        Using Envoyer("rouge_juge1")
            Assert.IsTrue(Attendre(Function() k.Button87.Text = "Drapeau"))
        End Using
        k.TabControl1.SelectedTab = k.TabPage17
        Using Envoyer("starttimer", "click_button125")
            Assert.IsTrue(Attendre(Function() k.Timer15.Enabled And Application.OpenForms.OfType(Of Form8)().Any()))
        End Using
        ' The clicks and settings below put the console back on the first tab with CheckBox1
        ' cleared and the first judge reset, for the tests that follow.
        k.ButtonOpenForm8.PerformClick()
        k.Button124.PerformClick()
        k.TabControl1.SelectedTab = k.TabPage1
        k.CheckBox1.Checked = False
        k.TraiterMessage("reset_juge1")
    End Sub

    <Test>
    Public Sub UneLigneInconnueOuMalFormeeNeChangeRien()
        Dim k = Console()
        Dim points = k.PointageRouge.Text
        Dim lignes = k.DataGridView1.Rows.Count
        ' An unknown button, a short KUMITE record and a note without a value come before a valid
        ' command, and only its 3 points may appear.
        Using Envoyer("kumite-button999", "KUMITE|1|2|3", "note-1-rouge-athletique", "kumite-button5")
            Assert.IsTrue(Attendre(Function() k.PointageRouge.Text <> points))
        End Using
        Assert.AreEqual(Val(points) + 3, Val(k.PointageRouge.Text), "seule la dernière ligne agit")
        ' The short record must not add a row.
        Assert.AreEqual(lignes, k.DataGridView1.Rows.Count)
    End Sub

    <Test>
    Public Sub UnEnregistrementKumiteAjouteUneLigneEtGetdataLaRenvoie()
        Dim k = Console()
        Dim lignes = k.DataGridView1.Rows.Count
        ' The fields are separated by '|'; the test expects this record to add exactly one row.
        Using Envoyer("KUMITE|2|Nakamura|1|0|0|3|Oui|Aucune|Dupont|0|0|1|1|Non|C1|Seniors")
            Assert.IsTrue(Attendre(Function() k.DataGridView1.Rows.Count = lignes + 1))
        End Using
        ' The new row is expected at index 0, with the red name in Cells(2).
        Assert.AreEqual("Nakamura", k.DataGridView1.Rows(0).Cells(2).Value)
        ' TimerExporter copies the grid for getdata once a second.
        Attendre(Function() False, 1500)
        Using client = Envoyer("getdata")
            Dim lecture = New IO.StreamReader(client.GetStream()).ReadLineAsync()
            Assert.IsTrue(Attendre(Function() lecture.IsCompleted))
            Dim reponse = Newtonsoft.Json.Linq.JObject.Parse(lecture.Result)
            StringAssert.Contains("Nakamura", reponse("Form1_DataGridView1").ToString())
        End Using
    End Sub

    <Test>
    Public Sub UnCombatEnregistreEstEnvoyeALAutreConsole()
        Dim k = Console()
        ' Port 0 lets the system pick a free port, which is then written into TextBox24.
        Dim ecoute As New TcpListener(IPAddress.Loopback, 0)
        ecoute.Start()
        Try
            k.TextBox23.Text = "127.0.0.1"
            k.TextBox24.Text = CType(ecoute.LocalEndpoint, IPEndPoint).Port.ToString()
            ' The accept is started before Button138 is clicked, so the console's connection is
            ' waiting when it arrives.
            Dim acceptation = ecoute.AcceptTcpClientAsync()
            k.TabControl1.SelectedTab = k.TabPage22
            AvecDialogues(Sub() k.Button138.PerformClick())
            k.TabControl1.SelectedTab = k.TabPage1
            Assert.IsTrue(Attendre(Function() acceptation.IsCompleted))
            Using autre = acceptation.Result
                Dim lecture = New IO.StreamReader(autre.GetStream()).ReadLineAsync()
                k.NomRouge.Text = "Aiko"
                ' Declaring the red winner must send one line beginning with KUMITE| and
                ' containing the red name between '|' separators.
                k.BoutonGagnantRouge.PerformClick()
                Assert.IsTrue(Attendre(Function() lecture.IsCompleted))
                StringAssert.StartsWith("KUMITE|", lecture.Result)
                StringAssert.Contains("|Aiko|", lecture.Result)
                k.BoutonGagnantRouge.PerformClick()
            End Using
        Finally
            ' The listener stops in the Finally block even when an assertion fails.
            ecoute.Stop()
        End Try
    End Sub
End Class
