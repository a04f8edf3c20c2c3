Imports System.Reflection

''' <summary>
''' L'onglet kumite : les points et pénalités d'un combat, son chrono, sa fin et la grille des résultats.
''' </summary>
<TestFixture>
Public Class CombatKumiteTests
    ''' <summary>L'onglet kumite affiché, combat et chrono neufs, comme l'opérateur en commence un.</summary>
    Private Shared Function Onglet() As Kumite
        ' Each test starts here and most end here too, so the console is left at two minutes with
        ' a fresh bout. Button19 pauses any running clock, Button33 reloads the set time, and
        ' Button32 resets the bout.
        Dim k = Console()
        k.TabControl1.SelectedTab = k.TabPage1
        ' Two minutes and zero seconds, the "02:00 " that the reset test reads back after
        ' Button32.
        k.NumericUpDown5.Value = 2
        k.NumericUpDown6.Value = 0
        k.Button19.PerformClick()
        k.Button33.PerformClick()
        k.Button32.PerformClick()
        Return k
    End Function

    ''' <summary>
    ''' Buttons are clicked in the order given, and the order matters because removals stop at zero.
    ''' </summary>
    Private Shared Sub Cliquer(ParamArray boutons As Button())
        For Each b In boutons
            b.PerformClick()
        Next
    End Sub

    ''' <summary>Une touche pressée sur le contrôle qui a le focus, levée comme le contrôle la lève (OnKeyDown).</summary>
    Private Shared Sub Touche(controle As Control, touche As Keys)
        ' OnKeyDown is protected on Control, so reflection raises KeyDown through the control's
        ' own handler without needing real keyboard focus.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(controle, {New KeyEventArgs(touche)})
    End Sub

    ''' <summary>Mène un combat d'une seconde jusqu'à sa fin (NumericUpDown5 = 0, NumericUpDown6 = 1).</summary>
    Private Shared Sub FinDuTemps(k As Kumite)
        ' The one-second setting is loaded by Button33 and started by Button18, and a disabled
        ' Button18 is the sign that time ran out.
        k.NumericUpDown5.Value = 0
        k.NumericUpDown6.Value = 1
        k.Button33.PerformClick()
        k.Button18.PerformClick()
        Assert.IsTrue(Attendre(Function() Not k.Button18.Enabled), "le temps s'écoule")
        ' The setting goes back to 2:00 without being applied, so the display keeps showing 00:00
        ' after the bout ends.
        k.NumericUpDown5.Value = 2
        k.NumericUpDown6.Value = 0
    End Sub

    <Test>
    Public Sub LesPointsSAjoutentSeRetirentEtNeDescendentJamaisSousZero()
        Dim k = Onglet()
        ' Button5, Button6 and Button7 give red 3, 2 and 1, which makes 6. Button10 and Button9
        ' give blue 3 and 2, which makes 5, so Label43 shows the gap 6 − 5 = 1.
        Cliquer(k.Button5, k.Button6, k.Button7, k.Button10, k.Button9)
        Assert.AreEqual({"6", "1", "1", "1"}, {k.PointageRouge.Text, k.Label13.Text, k.Label15.Text, k.Label17.Text})
        Assert.AreEqual({"5", "1", "1"}, {k.PointageBleu.Text, k.Label22.Text, k.Label20.Text})
        Assert.AreEqual("1", k.Label43.Text)
        ' Le rouge passe derrière en un retrait : l'écart affiché reste positif.
        k.Button15.PerformClick()
        ' Button15 takes 3 off red, so 6 becomes 3. Label42 keeps the signed gap 3 − 5 = −2 and
        ' Label43 shows its absolute value.
        Assert.AreEqual({"3", "-2", "2"}, {k.PointageRouge.Text, k.Label42.Text, k.Label43.Text})
        ' More removals are clicked than there are points left. Every counter and the total stop
        ' at 0.
        Cliquer(k.Button30, k.Button36, k.Button36, k.Button15, k.Button30)
        Assert.AreEqual({"0", "0", "0", "0"}, {k.PointageRouge.Text, k.Label13.Text, k.Label15.Text, k.Label17.Text})
        ' Blue gets one point from Button8, then each blue removal is clicked twice, and every
        ' blue counter must still stop at 0.
        Cliquer(k.Button8, k.Button39, k.Button38, k.Button37, k.Button37, k.Button39, k.Button38)
        Assert.AreEqual({"0", "0", "0", "0"}, {k.PointageBleu.Text, k.Label22.Text, k.Label20.Text, k.Label18.Text})
        Assert.AreEqual("0", k.Label43.Text)
    End Sub

    <Test>
    Public Sub LesPenalitesMontentEnCascadeEtSEffacent()
        Dim k = Onglet()
        ' Checking the highest red penalty fills every lower one.
        k.CheckBox5.Checked = True
        Assert.IsTrue({k.CheckBox1, k.CheckBox2, k.CheckBox3, k.CheckBox4}.All(Function(c) c.Checked))
        Assert.IsTrue(k.Timer5.Enabled, "la dernière pénalité rouge fait clignoter le bleu")
        ' Unchecking a middle penalty also clears every penalty above it and keeps those below.
        ' Dropping the last penalty turns Timer5 off again.
        k.CheckBox3.Checked = False
        Assert.AreEqual({True, True, False, False, False}, {k.CheckBox1.Checked, k.CheckBox2.Checked, k.CheckBox3.Checked, k.CheckBox4.Checked, k.CheckBox5.Checked})
        Assert.IsFalse(k.Timer5.Enabled)
        k.EffacerPenaliteRouge.PerformClick()
        Assert.IsFalse(k.CheckBox1.Checked Or k.CheckBox2.Checked)

        ' On the blue side the order runs from CheckBox10 (lowest) to CheckBox6 (highest).
        k.CheckBox6.Checked = True
        Assert.IsTrue({k.CheckBox10, k.CheckBox9, k.CheckBox8, k.CheckBox7}.All(Function(c) c.Checked))
        Assert.IsTrue(k.Timer7.Enabled, "la dernière pénalité bleue fait clignoter le rouge")
        k.CheckBox9.Checked = False
        Assert.AreEqual({True, False, False, False, False}, {k.CheckBox10.Checked, k.CheckBox9.Checked, k.CheckBox8.Checked, k.CheckBox7.Checked, k.CheckBox6.Checked})
        Assert.IsFalse(k.Timer7.Enabled)
        ' With the red-side flashing stopped, red's score is back in its own colour.
        Assert.AreEqual(Color.Red, k.PointageRouge.ForeColor)
        k.Button16.PerformClick()
        Assert.IsFalse(k.CheckBox10.Checked)
    End Sub

    <Test>
    Public Sub LeChronoDecompteSeMetEnPauseRepartEtSeRecharge()
        Dim k = Onglet()
        ' NumericUpDown5 holds minutes and NumericUpDown6 seconds, and Button35 applies them to
        ' Label27 as "mm:ss ".
        k.NumericUpDown5.Value = 1
        k.Button35.PerformClick()
        Assert.AreEqual("01:00 ", k.Label27.Text)
        k.Button18.PerformClick()
        Assert.IsTrue(Attendre(Function() k.Label27.Text.StartsWith("00:59")))
        Assert.AreEqual(Color.Yellow, k.Label27.ForeColor)
        k.Button19.PerformClick()
        ' Both labels are joined so that a change in either one shows the clock did not stop.
        Dim arret = k.Label27.Text & k.Label28.Text
        ' Attendre with a condition that never holds serves as a plain delay of the given
        ' milliseconds.
        Attendre(Function() False, 300)
        Assert.AreEqual(arret, k.Label27.Text & k.Label28.Text, "la pause arrête le temps")
        Assert.AreEqual(Color.White, k.Label27.ForeColor)
        ' Redémarrer reprend au temps de la pause.
        k.Button18.PerformClick()
        Assert.IsTrue(Attendre(Function() k.Label27.Text & k.Label28.Text <> arret))
        ' A resumed clock continues below the paused value instead of reloading 01:00.
        StringAssert.StartsWith("00:5", k.Label27.Text)
        k.Button19.PerformClick()
        ' After a pause, Button33 reloads the set time, here 1:00.
        k.Button33.PerformClick()
        Assert.AreEqual("01:00 ", k.Label27.Text)
        k.NumericUpDown6.Value = 30
        k.Button35.PerformClick()
        Assert.AreEqual("01:30 ", k.Label27.Text)
        ' Un départ qui n'est pas une reprise part du temps réglé, même changé sans l'appliquer.
        FinDuTemps(k)
        k.Button35.PerformClick()
        k.NumericUpDown5.Value = 1
        k.Button18.PerformClick()
        Assert.IsTrue(Attendre(Function() k.Label27.Text.StartsWith("00:59")), k.Label27.Text)
        Onglet()
    End Sub

    <Test>
    Public Sub LeChronoSuitLHorlogeEtNeComptePasLesPauses()
        Dim k = Onglet()
        ' tempsRestant is private, so it is read through reflection to get the clock's own
        ' remaining time.
        Dim restant = Function() CType(GetType(Kumite).GetField("tempsRestant", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(k), TimeSpan)
        Dim montre As New Stopwatch()
        ' The stopwatch runs only while the clock runs: two runs of 1.5 s, each followed by a 0.5
        ' s pause.
        For tour = 1 To 2
            k.Button18.PerformClick() : montre.Start()
            Attendre(Function() False, 1500)
            k.Button19.PerformClick() : montre.Stop()
            Attendre(Function() False, 500)
        Next
        ' Un départ à distance pendant qu'un autre onglet est affiché ne compte pas la pause non plus.
        k.TabControl1.SelectedTab = k.TabPage17
        Attendre(Function() False, 2000)
        ' TraiterMessage starts and pauses the clock by text message while the timer tab is
        ' showing.
        k.TraiterMessage("kumite-button18") : montre.Start()
        Attendre(Function() False, 1500)
        k.TraiterMessage("kumite-button19") : montre.Stop()
        ' Elapsed clock time is 2 min minus the time left, compared with the stopwatch's 4.5 s. If
        ' the 3 s of pauses were counted, the ratio would be 7.5 / 4.5 ≈ 1.67, far outside the 0.1
        ' tolerance.
        Assert.AreEqual(1, (TimeSpan.FromMinutes(2) - restant()).TotalMilliseconds / montre.ElapsedMilliseconds, 0.1)
        Onglet()
    End Sub

    <Test>
    Public Sub LesOptionsDuChronoBipentEtRougissentAuSeuil()
        Dim k = Onglet()
        ' The private alarmeJouee15s flag is the only observable effect of the beep.
        Dim bipJoue = Function() CBool(GetType(Kumite).GetField("alarmeJouee15s", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(k))
        k.NumericUpDown1.Value = 2
        k.NumericUpDown2.Value = 2
        ' 3 s, bip et rouge à 2 s. Le bip ne laisse d'autre trace que son indicateur « joué ».
        For Each active In {True, False}
            k.NumericUpDown5.Value = 0
            k.NumericUpDown6.Value = 3
            k.Button33.PerformClick()
            k.Button18.PerformClick()
            ' Reaching 00:01 from 3 s means the 2 s threshold has passed.
            Assert.IsTrue(Attendre(Function() k.Label27.Text.StartsWith("00:01")))
            Assert.AreEqual(If(active, Color.Red, Color.Yellow), k.Label27.ForeColor)
            k.Button19.PerformClick()
            Assert.AreEqual(active, bipJoue(), "bip à 2 s")
            Cliquer(k.Button85, k.Button86)
            Assert.AreEqual(If(active, "Désactivé", "Activé"), k.Button85.Text)
        Next
        ' Both thresholds go back to 15 s for the tests that follow.
        k.NumericUpDown1.Value = 15
        k.NumericUpDown2.Value = 15
        Onglet()
    End Sub

    <Test>
    Public Sub LesTouchesDuPaveNumeriqueReglentLeChrono()
        Dim k = Onglet()
        ' The key acts the same whichever control receives it. NumPad7 adds a minute and NumPad4
        ' removes one: 2 + 1 + 1 − 1 = 3.
        Touche(k.Button18, Keys.NumPad7)
        Touche(k.NumericUpDown5, Keys.NumPad7)
        Touche(k.Button19, Keys.NumPad4)
        ' NumPad8 adds a second and NumPad5 removes one: 0 + 1 + 1 − 1 = 1.
        Touche(k.Button33, Keys.NumPad8)
        Touche(k.NumericUpDown6, Keys.NumPad8)
        Touche(k.Button35, Keys.NumPad5)
        Assert.AreEqual({3D, 1D}, {k.NumericUpDown5.Value, k.NumericUpDown6.Value})
        Touche(k.Button35, Keys.NumPad1)
        Assert.AreEqual({3D, 1D}, {k.NumericUpDown5.Value, k.NumericUpDown6.Value}, "les autres touches ne font rien")
        ' NumPad6 copies the setting into MDX.MNTE and MDX.Seconds.
        Touche(k.NumericUpDown6, Keys.NumPad6)
        Assert.AreEqual({3, 1}, {MDX.MNTE, MDX.Seconds})
        Onglet()
    End Sub

    <Test>
    Public Sub LaFinDuTempsDonneLeVainqueurLeSenshuOuPersonne()
        Dim k = Onglet()
        ' Button7 gives red 1 against blue 0, so red leads when time runs out.
        k.Button7.PerformClick()
        FinDuTemps(k)
        Assert.AreEqual(("00:00", "0"), (k.Label27.Text, k.Label28.Text))
        ' With the time gone, Button19 is disabled and there is nothing left to pause.
        Assert.IsFalse(k.Button19.Enabled)
        ' Blinking is detected by waiting for the winner's score to become invisible at least
        ' once, while the loser's score stays visible.
        Assert.IsTrue(Attendre(Function() Not k.PointageRouge.Visible), "le rouge gagnant clignote")
        Assert.IsTrue(k.PointageBleu.Visible)
        Assert.IsTrue(Attendre(Function() Not k.Label27.Visible), "le temps écoulé clignote")
        ' Le temps remis en place arrête ce clignotement, le temps affiché.
        k.Button35.PerformClick()
        ' The 600 ms wait gives Timer13 time to hide the label again if it were still running.
        Attendre(Function() False, 600)
        Assert.IsTrue(k.Label27.Visible And Not k.Timer13.Enabled, "le temps remis ne clignote plus")

        ' 1-1 : le senshu bleu l'emporte.
        Cliquer(k.Button8)
        ' CheckBox12 marks blue's senshu, which decides a tied bout.
        k.CheckBox12.Checked = True
        FinDuTemps(k)
        Assert.IsTrue(Attendre(Function() Not k.PointageBleu.Visible), "le senshu bleu gagne")
        Assert.IsTrue(k.PointageRouge.Visible)

        ' 1-1 sans senshu : personne ne gagne.
        k.CheckBox12.Checked = False
        FinDuTemps(k)
        ' Timer11 drives the winner's blinking, and it stays off when nobody wins.
        Assert.IsFalse(k.Timer11.Enabled)
        Assert.IsTrue(k.PointageRouge.Visible And k.PointageBleu.Visible)
        Onglet()
    End Sub

    <Test>
    Public Sub LEcartDePointsSeRegleEtSaisitLeMeneur()
        Dim k = Onglet()
        ' Ten clicks of Button28 try to push the gap threshold in Label33 below 1.
        For i = 1 To 10
            k.Button28.PerformClick()
        Next
        Assert.AreEqual("1", k.Label33.Text, "jamais sous 1")
        ' Button29 raises the threshold to 2, and Button6 puts red 2 ahead, which reaches it and
        ' starts Timerflash.
        k.Button29.PerformClick()
        k.Button6.PerformClick()
        Assert.IsTrue(k.Timerflash.Enabled, "2 points d'écart atteints")
        ' Blue's point brings the gap under 2, so the flash stops and blue's score is back in
        ' blue.
        k.Button8.PerformClick()
        Assert.IsFalse(k.Timerflash.Enabled)
        Assert.AreEqual(Color.Blue, k.PointageBleu.ForeColor)
        For i = 1 To 6
            k.Button29.PerformClick()
        Next
        ' The threshold is 2 + 6 = 8, with no cap reached on the way.
        Assert.AreEqual("8", k.Label33.Text)
        Onglet()
    End Sub

    <Test>
    Public Sub LaRemiseAZeroRendUnCombatNeufEtLEchangeCroiseLesCotes()
        Dim k = Onglet()
        k.NomRouge.Text = "Aiko" : k.EquipeRouge.Text = "Osaka"
        k.TextBox4.Text = "Bea" : k.TextBox3.Text = "Lyon"
        ' Button132 swaps the names and teams between the red and blue fields.
        k.Button132.PerformClick()
        Assert.AreEqual({"Bea", "Lyon", "Aiko", "Osaka"}, {k.NomRouge.Text, k.EquipeRouge.Text, k.TextBox4.Text, k.TextBox3.Text})
        ' Un combat fini au temps, le rouge gagnant qui clignote.
        Cliquer(k.Button5, k.Button9)
        ' The last penalty on each side and both senshu boxes are set, so the reset has to clear
        ' all of them.
        k.CheckBox4.Checked = True : k.CheckBox7.Checked = True
        k.CheckBox11.Checked = True : k.CheckBox14.Checked = True
        FinDuTemps(k)
        ' Button32 clears names, scores, counters, penalties and senshu, and reloads 02:00. It
        ' also enables start and pause again and stops both blink timers.
        k.Button32.PerformClick()
        Assert.AreEqual({"", "", "", ""}, {k.NomRouge.Text, k.EquipeRouge.Text, k.TextBox4.Text, k.TextBox3.Text})
        Assert.AreEqual({"0", "0", "0", "0", "0"}, {k.PointageRouge.Text, k.PointageBleu.Text, k.Label13.Text, k.Label20.Text, k.Label43.Text})
        Assert.IsFalse({k.CheckBox1, k.CheckBox4, k.CheckBox10, k.CheckBox7, k.CheckBox11, k.CheckBox14}.Any(Function(c) c.Checked))
        Assert.AreEqual("02:00 ", k.Label27.Text)
        Assert.IsTrue(k.Button18.Enabled And k.Button19.Enabled, "le nouveau combat peut démarrer et se mettre en pause")
        Assert.IsFalse(k.Timer11.Enabled Or k.Timer13.Enabled, "plus rien ne clignote")
        Assert.IsTrue(k.PointageRouge.Visible And k.Label27.Visible)
    End Sub

    <Test>
    Public Sub LeTatamiEtLeMessageVontSurLesEcrans()
        Dim k = Onglet()
        ' Button20 at tatami 1 must not go lower.
        k.Button20.PerformClick()
        Assert.AreEqual("1", k.Label29.Text, "jamais sous 1")
        k.Button21.PerformClick()
        ' Button72 opens the screen (Form2) here and closes it in Finally, so the window never
        ' outlives the test.
        k.Button72.PerformClick()
        Try
            Dim ecran = Application.OpenForms.OfType(Of Form2)().Single()
            Assert.AreEqual("2", ecran.Label5.Text, "l'écran s'ouvre sur le tatami réglé")
            k.Button20.PerformClick()
            Assert.AreEqual("1", ecran.Label5.Text)
            k.Button21.PerformClick()
            Assert.AreEqual({"2", "2"}, {k.Label29.Text, ecran.Label5.Text})
            ' Tatami goes back to 1 before the message checks.
            k.Button20.PerformClick()
            ' The screen's Label28 follows TextBox6, and Button34 empties it.
            k.TextBox6.Text = "Finale"
            Assert.AreEqual("Finale", ecran.Label28.Text)
            k.Button34.PerformClick()
            Assert.AreEqual("", ecran.Label28.Text)
        Finally
            k.Button72.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub UnVainqueurEnregistreSaLigneQueSupprimerEfface()
        Dim k = Onglet()
        ' Rows already in the grid are counted so that only the rows added here are checked.
        Dim lignes = k.DataGridView1.Rows.Count
        k.NomRouge.Text = "Aiko" : k.TextBox4.Text = "Bea"
        ' Button5 gives red 3 and Button8 gives blue 1, and CheckBox11 is set for red.
        Cliquer(k.Button5, k.Button8)
        k.CheckBox11.Checked = True
        ' BoutonGagnantRouge and Button3 each open a window on the first click and close it on the
        ' second.
        k.BoutonGagnantRouge.PerformClick()
        Assert.AreEqual(1, Application.OpenForms.OfType(Of Form3)().Count(), "un écran secondaire, une fenêtre")
        k.BoutonGagnantRouge.PerformClick()
        Assert.AreEqual(0, Application.OpenForms.OfType(Of Form3)().Count())
        k.Button3.PerformClick()
        Assert.AreEqual(1, Application.OpenForms.OfType(Of Form4)().Count())
        k.Button3.PerformClick()
        Assert.AreEqual(0, Application.OpenForms.OfType(Of Form4)().Count())
        Assert.AreEqual(lignes + 2, k.DataGridView1.Rows.Count, "une ligne par ouverture, aucune à la fermeture")
        ' Columns 2, 6 and 7 and columns 9, 13 and 14 of a row are read as text through CStr.
        Dim valeurs = Function(i As Integer) {2, 6, 7, 9, 13, 14}.Select(Function(c) CStr(k.DataGridView1.Rows(i).Cells(c).Value)).ToArray()
        Assert.AreEqual({"Bea", "1", "Non", "Aiko", "3", "Oui"}, valeurs(0), "le vainqueur bleu d'abord")
        Assert.AreEqual({"Aiko", "3", "Oui", "Bea", "1", "Non"}, valeurs(1))

        ' Aucun clic de souris ne se pilote ici : OnCellContentClick de la grille lève
        ' CellContentClick comme le fait un clic sur le contenu de la cellule.
        k.TabControl1.SelectedTab = k.TabPage18
        ' OnCellContentClick is protected, so reflection raises it for row 0 and the given column.
        Dim clic = Sub(colonne As Integer) GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
                       .Invoke(k.DataGridView1, {New DataGridViewCellEventArgs(colonne, 0)})
        clic(2)
        Assert.AreEqual(lignes + 2, k.DataGridView1.Rows.Count, "une cellule de données ne supprime rien")
        ' A click on column 0 removes one row, so two clicks remove the two added rows.
        clic(0)
        clic(0)
        Assert.AreEqual(lignes, k.DataGridView1.Rows.Count)
        Onglet()
    End Sub

    <Test>
    Public Sub LesResultatsSExportentEtSeRechargent()
        Dim k = Onglet()
        k.TabControl1.SelectedTab = k.TabPage18
        ' Les chargements refont les colonnes de la grille : ses colonnes et ses lignes sont remises à la fin.
        Dim colonnes = k.DataGridView1.Columns.Cast(Of DataGridViewColumn)().ToArray()
        Dim lignes = k.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray()).ToList()
        ' A row of sixteen values makes sure the grid has content to export.
        k.AjouterLigneKumite("2", "Aiko", "1", "0", "0", "3", "Oui", "", "Bea", "0", "0", "1", "1", "Non", "", "Seniors")
        Dim avant = Contenu(k.DataGridView1)
        ' The GUID in "N" format gives a fresh folder name, so runs never share files.
        Dim dossier = Path.Combine(Path.GetTempPath(), "kumite-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dossier)
        ' Button126/Button127 demandent le fichier par un dialogue : l'étape fichier est appelée comme ils l'appellent.
        Try
            ' Each pair runs a save method and then the matching load method on the same file, and
            ' the reloaded grid must equal its content before the save.
            For Each paire In {({"ExportToExcel", "ChargerDepuisExcel"}, "r.xlsx"), ({"SauvegarderEnCSV", "ChargerDepuisCSV"}, "r.csv")}
                Dim fichier = Path.Combine(dossier, paire.Item2)
                ' Appeler calls the method named as its second argument on the form.
                AvecDialogues(Sub() Appeler(k, paire.Item1(0), fichier))
                Appeler(k, paire.Item1(1), fichier)
                Assert.AreEqual(avant, Contenu(k.DataGridView1), paire.Item2)
            Next
            ' Un classeur à la feuille vide ou illisible : un message, et la grille reste.
            For Each fichier In ClasseursVideEtIllisible(dossier)
                ' AvecDialogues must record exactly one message for each bad workbook, and the
                ' grid must stay unchanged.
                Assert.AreEqual(1, AvecDialogues(Sub() Appeler(k, "ChargerDepuisExcel", fichier)).Count, fichier)
                Assert.AreEqual(avant, Contenu(k.DataGridView1), fichier)
            Next
        Finally
            ' Columns are cleared and added back before the rows, because the rows need those
            ' columns to exist.
            k.DataGridView1.Rows.Clear()
            k.DataGridView1.Columns.Clear()
            k.DataGridView1.Columns.AddRange(colonnes)
            lignes.ForEach(Sub(v) k.DataGridView1.Rows.Add(v))
            k.TabControl1.SelectedTab = k.TabPage1
            ' The temporary folder is deleted recursively along with the files it holds.
            Directory.Delete(dossier, True)
        End Try
    End Sub

    ''' <summary>Les en-têtes et les textes des cellules d'une grille, une ligne chacun.</summary>
    Private Shared Function Contenu(grille As DataGridView) As List(Of String)
        ' The header line comes first, so a load that rebuilds columns with other headers also
        ' fails the comparison.
        Dim lignes As New List(Of String) From {String.Join("|", grille.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))}
        For Each ligne As DataGridViewRow In grille.Rows
            ' Convert.ToString turns a cell holding Nothing into an empty string, so empty cells
            ' compare equal to empty loaded text.
            lignes.Add(String.Join("|", ligne.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value))))
        Next
        Return lignes
    End Function
End Class

''' <summary>
''' The smaller jobs of the console: one side's score back to zero, the score colours, the test
''' beep, the flag-kata swap and the panels that follow the selected tab.
''' </summary>
<TestFixture>
Public Class ConsoleTests
    <Test>
    Public Sub UnCoteRemisAZeroGardeLAutre()
        Dim k = Console()
        k.TabControl1.SelectedTab = k.TabPage1
        ' The bout is reset here because this fixture does not go through Onglet.
        k.Button32.PerformClick()
        k.Button5.PerformClick()
        k.Button6.PerformClick()
        k.Button9.PerformClick()
        k.MiseaZeroPointageRouge.PerformClick()
        ' Red 3 + 2 = 5 and blue 2. Zeroing red alone leaves blue untouched and a gap of |0 − 2| =
        ' 2.
        Assert.AreEqual({"0", "0", "2", "2"}, {k.PointageRouge.Text, k.Label13.Text, k.PointageBleu.Text, k.Label43.Text}, "rouge 5, bleu 2 : l'écart reste positif")
        k.Button10.PerformClick()
        k.Button5.PerformClick()
        k.Button31.PerformClick()
        ' Blue reaches 2 + 3 = 5 and red gets 3. Button31 then zeros blue and its counters only,
        ' so the gap becomes 3 − 0 = 3.
        Assert.AreEqual({"0", "0", "0", "3"}, {k.PointageBleu.Text, k.Label22.Text, k.Label20.Text, k.Label43.Text})
    End Sub

    <Test>
    Public Sub LesCouleursDesScoresEtLeBipDEssai()
        Dim k = Console()
        k.TabControl1.SelectedTab = k.TabPage1
        k.PointageRouge.ForeColor = Color.Gray
        k.PointageBleu.ForeColor = Color.Gray
        k.Button74.PerformClick()
        ' Colours are compared through ToArgb, because a known Color and the same value built
        ' another way are not Equal.
        Assert.AreEqual(Color.Red.ToArgb(), k.PointageRouge.ForeColor.ToArgb())
        Assert.AreEqual(Color.Blue.ToArgb(), k.PointageBleu.ForeColor.ToArgb())
        ' The beep plays REP\beep2.wav beside the program: a missing file throws here.
        Dim dossier = Environment.CurrentDirectory
        ' The beep's relative path resolves from the current directory, so it points at the
        ' assembly's folder for the click. Finally restores the directory.
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(GetType(Kumite).Assembly.Location)
        Try
            Assert.DoesNotThrow(Sub() k.Button4.PerformClick())
        Finally
            Environment.CurrentDirectory = dossier
        End Try
    End Sub

    <Test>
    Public Sub LInversionAuxDrapeauxEchangeLesCompetiteurs()
        Dim k = Console()
        k.TabControl1.SelectedTab = k.TabPage13
        k.TabControl7.SelectedTab = k.TabPage15
        k.TextBox16.Text = "Aka" : k.TextBox15.Text = "Club A" : k.TextBox14.Text = "Kanku"
        k.TextBox19.Text = "Ao" : k.TextBox18.Text = "Club B" : k.TextBox17.Text = "Unsu"
        ' Button133 swaps all three fields of each side in one click.
        k.Button133.PerformClick()
        Assert.AreEqual({"Ao", "Club B", "Unsu", "Aka", "Club A", "Kanku"},
                        {k.TextBox16.Text, k.TextBox15.Text, k.TextBox14.Text, k.TextBox19.Text, k.TextBox18.Text, k.TextBox17.Text})
        ' The kumite tab is restored for the tests that follow.
        k.TabControl1.SelectedTab = k.TabPage1
    End Sub

    <Test>
    Public Sub LesPanneauxSuiventLOnglet()
        Dim k = Console()
        k.TabControl1.SelectedTab = k.TabPage17
        ' Neither panel shows on the timer or results tabs. Panel2 alone shows on flag kata, and
        ' both show on point kata and kumite.
        Assert.IsFalse(k.Panel2.Visible Or k.Panel4.Visible, "minuteur")
        k.TabControl1.SelectedTab = k.TabPage13
        Assert.IsTrue(k.Panel2.Visible And Not k.Panel4.Visible, "kata aux drapeaux")
        k.TabControl1.SelectedTab = k.TabPage2
        Assert.IsTrue(k.Panel2.Visible And k.Panel4.Visible, "kata aux points")
        k.TabControl1.SelectedTab = k.TabPage18
        Assert.IsFalse(k.Panel2.Visible Or k.Panel4.Visible, "résultats")
        k.TabControl1.SelectedTab = k.TabPage1
        Assert.IsTrue(k.Panel2.Visible And k.Panel4.Visible, "kumite")
    End Sub
End Class
