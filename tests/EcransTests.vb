''' <summary>
''' Les écrans du public (score kumite, gagnants, minuteur, KO, tatami) et le minuteur autonome,
''' conduits depuis les boutons de la console. Le serveur X a deux écrans, le second non principal.
''' </summary>
<TestFixture>
Public Class EcransTests
    ''' <summary>
    ''' Screen.AllScreens.First throws when no display is non-primary, so every test here needs a
    ''' second display; the score screen's bounds are compared with this one's.
    ''' </summary>
    Private Shared ReadOnly Secondaire As Screen = Screen.AllScreens.First(Function(s) Not s.Primary)

    ''' <summary>
    ''' Clique comme l'opérateur : les onglets qui contiennent le bouton sont d'abord affichés, puis
    ''' remis comme avant.
    ''' </summary>
    Private Shared Sub Cliquer(bouton As Button)
        ' Restore actions are inserted at the front. Pages are selected from the innermost
        ' outward, so the tabs are put back in the reverse order, outermost first.
        Dim remettre As New List(Of Action)
        Dim c As Control = bouton
        ' Each TabPage among the button's ancestors is shown. WinForms' Button.PerformClick does
        ' nothing for a button that cannot be selected, and a button on a hidden tab page cannot
        ' be.
        While c.Parent IsNot Nothing
            Dim page = TryCast(c.Parent, TabPage)
            If page IsNot Nothing Then
                ' A TabPage's parent is taken to be its TabControl; CType throws if it is anything
                ' else.
                Dim onglets = CType(page.Parent, TabControl)
                Dim avant = onglets.SelectedTab
                onglets.SelectedTab = page
                remettre.Insert(0, Sub() onglets.SelectedTab = avant)
            End If
            c = c.Parent
        End While
        ' The Finally puts the tabs back even when the click handler throws, so a failing test
        ' leaves the console on the tabs it had.
        Try
            bouton.PerformClick()
        Finally
            remettre.ForEach(Sub(a) a())
        End Try
    End Sub

    ''' <summary>
    ''' Répond au dialogue de fichier comme l'opérateur : le chemin tapé dans la zone du nom, puis le
    ''' bouton Ouvrir/Enregistrer. Les messages qui suivent sont fermés. Le dialogue de Mono s'ouvre
    ''' dans le dernier dossier retenu (~/.mono/mwf_config) ou, s'il n'existe plus, sur le Bureau :
    ''' dans un dossier absent, il refuse tout fichier.
    ''' </summary>
    Private Shared Sub Choisir(chemin As String, bouton As Button)
        ' Makes sure the fallback folder described above exists; CreateDirectory does nothing when
        ' it is already there.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        ' A WinForms timer ticks on the UI thread, so it keeps running inside the modal loop of
        ' the ShowDialog that the click starts. At 50 ms it answers each dialog soon after it
        ' appears.
        Dim minuterie As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler minuterie.Tick,
            Sub()
                ' ToList copies the modal forms first, because closing one inside the loop would
                ' change Application.OpenForms while it is being enumerated.
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                    ' The exact-type check skips ComboBox subclasses, so only a plain editable
                    ' combo box counts as the file-name field. A modal form with such a field and
                    ' an AcceptButton is treated as the file dialog; any other modal form, such as
                    ' a message box that follows, is closed.
                    Dim nom = f.Controls.OfType(Of ComboBox)().FirstOrDefault(
                        Function(x) x.GetType() Is GetType(ComboBox) AndAlso x.DropDownStyle = ComboBoxStyle.DropDown)
                    If nom IsNot Nothing AndAlso f.AcceptButton IsNot Nothing Then
                        nom.Text = chemin
                        f.AcceptButton.PerformClick()
                    Else
                        f.Close()
                    End If
                Next
            End Sub
        minuterie.Start()
        Try
            Cliquer(bouton)
        Finally
            ' Disposing stops the timer, so it cannot type into or close a dialog opened later by
            ' another test.
            minuterie.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Only visible forms are returned: a form that is hidden but still in Application.OpenForms is
    ''' left out, so Single fails when no screen or several screens are shown.
    ''' </summary>
    Private Shared Function Ouverts(Of T As Form)() As List(Of T)
        Return Application.OpenForms.OfType(Of T)().Where(Function(f) f.Visible).ToList()
    End Function

    ''' <summary>Une image de 7 × 5, reconnaissable à sa taille sur les écrans.</summary>
    Private Shared Function ImageDeTest() As String
        ' Always the same temp path, overwritten on each call. The 7 × 5 size differs from the 9 ×
        ' 9 logo and the 16 × 16 default images the tests also compare against.
        Dim chemin = Path.Combine(Path.GetTempPath(), "ecrans_test.png")
        Using b As New Bitmap(7, 5)
            b.Save(chemin, Imaging.ImageFormat.Png)
        End Using
        Return chemin
    End Function

    ''' <summary>
    ''' Size of the image written by ImageDeTest, compared with Image.Size on the screens.
    ''' </summary>
    Private Shared ReadOnly Petite As New Size(7, 5)

    ''' <summary>
    ''' Button32 is clicked before and after the match. Button72 opens the score screen and, when
    ''' clicked again, closes it. The assertions follow the console's scores, names, penalty, senshu
    ''' and chrono onto that screen.
    ''' </summary>
    <Test>
    Public Sub LEcranDeScoreSuitLeCombatPuisSeFerme()
        Dim k = Console()
        k.TabControl1.SelectedTab = k.TabPage1
        k.Button32.PerformClick()
        k.Button72.PerformClick()
        Dim ecran = Ouverts(Of Form2)().Single()
        Try
            ' The score screen must cover exactly the secondary display.
            Assert.AreEqual(Secondaire.Bounds, ecran.Bounds)
            k.Button5.PerformClick()
            k.Button9.PerformClick()
            k.CheckBox1.Checked = True
            k.CheckBox11.Checked = True
            k.NomRouge.Text = "Aiko"
            k.TextBox4.Text = "Bruno"
            k.Button18.PerformClick()
            ' After the button clicks, checkboxes and names, the screen must show red 3 and blue 2
            ' with the names typed in the console.
            Assert.AreEqual({"3", "2", "Aiko", "Bruno"},
                            {ecran.PointageRouge.Text, ecran.PointageBleu.Text, ecran.Label1.Text, ecran.Label2.Text})
            Assert.AreEqual(Color.Gold, ecran.Label11.BackColor, "pénalité rouge 1")
            Assert.IsTrue(ecran.Label25.Visible, "senshu rouge")
            Assert.AreEqual(Color.Yellow, ecran.Label22.ForeColor, "chrono en marche")
            k.Button19.PerformClick()
            Assert.AreEqual(Color.White, ecran.Label23.ForeColor, "chrono en pause")
            k.Button18.PerformClick()
            ' The condition is never true, so the call serves as a pause of about 300 ms while the
            ' chrono runs, before the reset.
            Attendre(Function() False, 300)
            k.Button32.PerformClick()
            Assert.IsFalse(k.timerMain.Enabled, "la remise à zéro arrête le chrono")
            ' After the reset, the screen's time must equal the console's Label27 and Label28
            ' taken together.
            Assert.AreEqual(k.Label27.Text & k.Label28.Text, ecran.Label22.Text & ecran.Label23.Text)
            k.CheckBox11.Checked = False
            Assert.IsFalse(ecran.Label25.Visible)
        Finally
            ' Button33 and Button32 put the console back. Button72, clicked a second time, closes
            ' the screen that the lines after the Finally expect to be disposed.
            k.Button33.PerformClick()
            k.Button32.PerformClick()
            k.Button72.PerformClick()
        End Try
        Assert.IsTrue(ecran.IsDisposed)
        Assert.IsEmpty(Ouverts(Of Form2)())
    End Sub

    ''' <summary>
    ''' Les six boutons gagnants : chacun ouvre l'écran de son côté avec le nom, l'équipe et la photo
    ''' saisis, enregistre le combat une fois quel que soit le nombre d'écrans, et se ferme au
    ''' second clic.
    ''' </summary>
    <Test>
    Public Sub ChaqueVictoireOuvreLEcranDuGagnantAvecSonNomEtSaPhoto()
        Dim k = Console()
        Dim image = ImageDeTest()
        ' Row counts of the three result grids before any click, compared after the loop.
        Dim lignes = {k.DataGridView1.Rows.Count, k.DataGridView2.Rows.Count, k.DataGridView3.Rows.Count}
        Dim logo = k.PictureBox4.Image
        ' A 9 × 9 logo, distinct from the 7 × 5 photo, shows that the winner screen takes the
        ' console's logo. The original logo is put back at the end.
        k.PictureBox4.Image = New Bitmap(9, 9)
        ' Red and blue winner buttons come in pairs, and each pair writes to one grid, which is
        ' why each grid must gain two rows.
        Dim cas As (Nom As TextBox, Equipe As TextBox, Photo As Button, Gagnant As Button, Rouge As Boolean)() = {
            (k.NomRouge, k.EquipeRouge, k.Button22, k.BoutonGagnantRouge, True),
            (k.TextBox4, k.TextBox3, k.Button25, k.Button3, False),
            (k.TextBox16, k.TextBox15, k.Button107, k.Button79, True),
            (k.TextBox19, k.TextBox18, k.Button83, k.Button80, False),
            (k.TextBox5, k.TextBox2, k.Button115, k.Button56, True),
            (k.TextBox13, k.TextBox12, k.Button118, k.Button63, False)}
        For Each c In cas
            c.Nom.Text = "Nom " & c.Gagnant.Name
            c.Equipe.Text = "Club " & c.Gagnant.Name
            Choisir(image, c.Photo)
            Cliquer(c.Gagnant)
            ' CType to Form gives both branches of If the same type. Single fails unless exactly
            ' one winner screen of that side is visible.
            Dim ecran As Form = If(c.Rouge, CType(Ouverts(Of Form3)().Single(), Form), Ouverts(Of Form4)().Single())
            Dim nom, equipe As Label, photo, logoEcran As PictureBox
            If c.Rouge Then
                Dim r = CType(ecran, Form3) : nom = r.Label4 : equipe = r.Label2 : photo = r.PictureBox3 : logoEcran = r.PictureBox1
            Else
                Dim b = CType(ecran, Form4) : nom = b.Label4 : equipe = b.Label2 : photo = b.PictureBox3 : logoEcran = b.PictureBox1
            End If
            Assert.AreEqual({c.Nom.Text, c.Equipe.Text}, {nom.Text, equipe.Text}, c.Gagnant.Name)
            ' The null-conditional makes a missing photo fail the comparison instead of throwing.
            Assert.AreEqual(Petite, photo.Image?.Size, c.Gagnant.Name)
            Assert.AreEqual(New Size(9, 9), logoEcran.Image?.Size, c.Gagnant.Name)
            Cliquer(c.Gagnant)
            Assert.IsTrue(ecran.IsDisposed, c.Gagnant.Name)
            ' The fields are emptied so the next case starts with no leftover name or team.
            c.Nom.Text = "" : c.Equipe.Text = ""
        Next
        ' Chaque grille reçoit une ligne par victoire.
        Assert.AreEqual({lignes(0) + 2, lignes(1) + 2, lignes(2) + 2},
                        {k.DataGridView1.Rows.Count, k.DataGridView2.Rows.Count, k.DataGridView3.Rows.Count})
        ' L'équipe rouge modifiée pendant que l'écran du gagnant bleu est ouvert n'y va pas.
        k.TextBox3.Text = "Lyon"
        ' Opens the blue winner screen again with only the blue team set, then changes the red
        ' team while the screen is open.
        Cliquer(k.Button3)
        k.EquipeRouge.Text = "Osaka"
        Assert.AreEqual("Lyon", Ouverts(Of Form4)().Single().Label2.Text)
        Cliquer(k.Button3)
        ' The second click has closed the screen. The fields, the logo and the six photo boxes
        ' filled by Choisir are then cleared.
        k.TextBox3.Text = "" : k.EquipeRouge.Text = ""
        k.PictureBox4.Image = logo
        For Each p In {k.PictureBox1, k.PictureBox3, k.PictureBox6, k.PictureBox5, k.PictureBox2, k.PictureBox7}
            p.Image = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Minuteur réglé à 00:00:05 avec un seuil rouge à 3 s : l'écran suit la console, change de
    ''' couleur au seuil, se met en pause en blanc, finit à zéro, revient au temps réglé et se ferme.
    ''' </summary>
    <Test>
    Public Sub LeMinuteurAutonomeDecompteSurSonEcran()
        Dim k = Console()
        ' The three up-down boxes are set to 0, 0 and 5: the 00:00:05 that the screen must show
        ' once Button73 has applied it.
        k.NumericUpDown71.Value = 0 : k.NumericUpDown70.Value = 0 : k.NumericUpDown72.Value = 5
        k.CheckBoxRed.Checked = True : k.NudRedH.Value = 0 : k.NudRedM.Value = 0 : k.NudRedS.Value = 3
        ' Only the red threshold is active, so the colour can change only once, at 3 s.
        k.CheckBoxBlue.Checked = False : k.CheckBoxYellow.Checked = False : k.CheckBoxGreen.Checked = False
        k.CheckBox15.Checked = True
        ' Button73 applies the setting before the screens open, so the screen starts from it.
        Cliquer(k.Button73)
        ' « Écrans minuteur » de Kata – points ouvre les écrans du minuteur.
        Cliquer(k.Button125)
        ' Single requires exactly one visible timer screen.
        Dim ecran = Ouverts(Of Form8)().Single()
        Try
            Assert.AreEqual("00:00:05", ecran.Label22.Text)
            Cliquer(k.Button120)
            Assert.AreEqual(Color.Yellow, ecran.Label22.ForeColor)
            Assert.IsTrue(Attendre(Function() ecran.Label22.Text = "00:00:03"), "l'écran suit le décompte")
            Assert.IsTrue(Attendre(Function() ecran.Label22.ForeColor = Color.Red), "seuil rouge")
            ' Button124 pauses. The text is noted now and compared after a 300 ms pause to show
            ' that the screen has stopped changing.
            Cliquer(k.Button124)
            Dim arret = ecran.Label22.Text & ecran.Label23.Text
            Attendre(Function() False, 300)
            Assert.AreEqual(Color.White, ecran.Label23.ForeColor)
            Assert.AreEqual(arret, ecran.Label22.Text & ecran.Label23.Text, "la pause arrête l'écran")
            Cliquer(k.Button120)
            ' Le dernier tick arrive en retard (fenêtre occupée) : l'écran doit quand même finir à zéro.
            Attendre(Function() k.Label184.Text = "00:00:00" AndAlso k.Label183.Text <> "0")
            Threading.Thread.Sleep(1000)
            ' Timer15 stops only once the countdown is over; the screen must then read zeros even
            ' though the last tick came late.
            Assert.IsTrue(Attendre(Function() Not k.Timer15.Enabled), "fin du décompte")
            Assert.AreEqual("00:00:000", ecran.Label22.Text & ecran.Label23.Text)
            Assert.IsTrue(k.Timer16.Enabled, "clignote à la fin")
            ' Button73 reloads the setting and Button120 starts a new countdown while Timer16 is
            ' still blinking.
            Cliquer(k.Button73)
            Cliquer(k.Button120)
            Assert.IsFalse(k.Timer16.Enabled, "un nouveau décompte arrête le clignotement")
            Cliquer(k.Button123)
            Assert.AreEqual({"00:00:05", "0"}, {ecran.Label22.Text, ecran.Label23.Text})
            Assert.AreEqual(Color.White, ecran.Label22.ForeColor)
        Finally
            ' CheckBox15 is cleared and the screen closed. NumericUpDown70 and the seconds go back
            ' to 2 and 0, and the setting is applied and reset, so later tests do not inherit the
            ' 5 s setting.
            k.CheckBox15.Checked = False
            Cliquer(k.ButtonOpenForm8)
            k.NumericUpDown70.Value = 2 : k.NumericUpDown72.Value = 0
            Cliquer(k.Button73)
            Cliquer(k.Button123)
        End Try
        Assert.IsTrue(ecran.IsDisposed)
    End Sub

    ''' <summary>
    ''' Les cinq boutons de son gardent le fichier choisi dans My.Settings (un dialogue annulé ne
    ''' change rien) ; l'alarme 1 joue son fichier à son heure, pendant NumericUpDown76 secondes.
    ''' </summary>
    <Test>
    Public Sub LesSonsChoisisSontGardesEtLAlarmeSonneLeTempsVoulu()
        Dim k = Console()
        ' These are the test assembly's My.MySettings. The five paths are noted first, then
        ' written back and saved in the Finally, so the settings file keeps its earlier values.
        Dim reglages = test.My.MySettings.Default
        Dim noms = {"Alarm1SoundPath", "Alarm2SoundPath", "Alarm3SoundPath", "Alarm4SoundPath", "AlarmEndSoundPath"}
        Dim boutons = {k.ButtonChooseAudio1, k.ButtonChooseAudio2, k.ButtonChooseAudio3, k.ButtonChooseAudio4, k.ButtonChooseEndSound}
        Dim avant = noms.Select(Function(n) CStr(reglages(n))).ToArray()
        ' The WAV file shipped in REP next to the program's assembly, so the chosen path is one
        ' that exists.
        Dim son = Path.Combine(Path.GetDirectoryName(GetType(Kumite).Assembly.Location), "REP", "beep2.wav")
        Try
            For i = 0 To 4
                Choisir(son, boutons(i))
                Assert.AreEqual(son, reglages(noms(i)), noms(i))
            Next
            ' The setting is emptied first, so a cancelled dialog that leaves it alone can be
            ' seen. It is then set back to the sound for the alarm.
            reglages.Alarm1SoundPath = ""
            AvecDialogues(Sub() Cliquer(k.ButtonChooseAudio1))
            Assert.AreEqual("", reglages.Alarm1SoundPath, "dialogue annulé")
            reglages.Alarm1SoundPath = son

            ' Alarm 1 fires at 00:00:02 of a 4 s countdown and should sound for NumericUpDown76 =
            ' 1 second. The other three alarms are off.
            k.NumericUpDown76.Value = 1
            k.CheckBoxAlarm1.Checked = True
            k.Alarm1HourUpDown.Value = 0 : k.Alarm1MinuteUpDown.Value = 0 : k.Alarm1SecondUpDown.Value = 2
            k.CheckBoxAlarm2.Checked = False : k.CheckBoxAlarm3.Checked = False : k.CheckBoxAlarm4.Checked = False
            k.NumericUpDown71.Value = 0 : k.NumericUpDown70.Value = 0 : k.NumericUpDown72.Value = 4
            Cliquer(k.Button73)
            Cliquer(k.Button120)
            Assert.IsTrue(Attendre(Function() k.alarmTimer.Enabled), "l'alarme sonne")
            ' Time left when the alarm starts: whole seconds from Label184 plus tenths from
            ' Label183. For example, 00:00:02 and 0 give 2.0, and the assertion allows ±0.2.
            Dim reste = TimeSpan.Parse(k.Label184.Text).TotalSeconds + Val(k.Label183.Text) / 10
            ' Measured from the alarm's start until alarmTimer stops; this should take about 1000
            ' ms, ± 300.
            Dim duree = Stopwatch.StartNew()
            Assert.IsTrue(Attendre(Function() Not k.alarmTimer.Enabled))
            Assert.AreEqual(2, reste, 0.2, "à l'heure de l'alarme")
            Assert.AreEqual(1000, duree.ElapsedMilliseconds, 300, "pendant NumericUpDown76 s")
        Finally
            For i = 0 To 4
                reglages(noms(i)) = avant(i)
            Next
            ' Save persists the restored paths rather than the ones this test chose.
            reglages.Save()
            ' NumericUpDown76 goes back to 3, alarm 4 back on, and the timer setting back to 2 and
            ' 0, which is then applied and reset.
            k.NumericUpDown76.Value = 3
            k.CheckBoxAlarm4.Checked = True
            k.NumericUpDown70.Value = 2 : k.NumericUpDown72.Value = 0
            Cliquer(k.Button73)
            Cliquer(k.Button123)
        End Try
    End Sub

    ''' <summary>
    ''' Button76 opens one chrono screen per secondary display, counting down the minutes and
    ''' seconds typed in TextBoxMinute and TextBoxSeconde. A second click closes them all.
    ''' </summary>
    <Test>
    Public Sub LeChronoDesEcransDecompteLeTempsSaisiJusquAZero()
        Dim k = Console()
        k.TextBoxMinute.Text = "0" : k.TextBoxSeconde.Text = "3"
        ' Started before the click, so the measured time includes opening the screens.
        Dim montre = Stopwatch.StartNew()
        Cliquer(k.Button76)
        Dim ecrans = Ouverts(Of Form8)()
        Try
            Assert.AreEqual(Screen.AllScreens.Length - 1, ecrans.Count)
            Assert.IsTrue(Attendre(Function() ecrans(0).Label22.Text.StartsWith("00:02")), "décompte depuis 00:03")
            ' The display ends in one digit of tenths after the seconds, for example 00:02:7.
            StringAssert.IsMatch("^00:02:\d$", ecrans(0).Label22.Text, "les dixièmes")
            ' The 15 s here is only an upper bound on the wait. The real-time check is the 5.5 s
            ' limit on the whole run, for a 3 s countdown.
            Assert.IsTrue(Attendre(Function() ecrans(0).Label22.Text = "00:00:0", 15000), "fin à zéro")
            Assert.Less(montre.ElapsedMilliseconds, 5500, "en temps réel")
        Finally
            Cliquer(k.Button76)
        End Try
        Assert.IsTrue(ecrans.All(Function(f) f.IsDisposed))
    End Sub

    ''' <summary>
    ''' Button119 opens one KO screen per secondary display. Each starts at 10 and, because of its
    ''' Ceiling rounding, shows 9 once more than one second has passed, within the 1.5 s allowed.
    ''' </summary>
    <Test>
    Public Sub LesEcransKOComptentDixSecondesEtSeFerment()
        Dim k = Console()
        Cliquer(k.Button119)
        Dim ecrans = Ouverts(Of SecondaryScreenForm)()
        Try
            Assert.AreEqual(Screen.AllScreens.Length - 1, ecrans.Count)
            Assert.AreEqual("10", ecrans(0).Label2.Text)
            Assert.IsTrue(Attendre(Function() ecrans(0).Label2.Text = "9", 1500))
        Finally
            Cliquer(k.Button119)
        End Try
        Assert.IsTrue(ecrans.All(Function(f) f.IsDisposed))
    End Sub

    ''' <summary>
    ''' Les écrans tatami : le numéro de tatami, l'horloge montrée par CheckBox16 et basculée par
    ''' Button140, la fermeture au second clic.
    ''' </summary>
    <Test>
    Public Sub LesEcransTatamiMontrentLeNumeroEtLHorloge()
        Dim k = Console()
        Cliquer(k.Button11)
        Dim ecran = Ouverts(Of Form6)().Single()
        ' The tatami number shown in the console. Button21 adds one and Button20 takes it back;
        ' the comparison goes through Val so the text is read as a number.
        Dim numero = k.Label29.Text
        Try
            Assert.AreEqual(numero, ecran.Label2.Text)
            Cliquer(k.Button21)
            Assert.AreEqual(CStr(Val(numero) + 1), ecran.Label2.Text)
            Cliquer(k.Button20)
            Assert.AreEqual(numero, ecran.Label2.Text)
            Assert.IsFalse(ecran.Label3.Visible)
            k.CheckBox16.Checked = True
            Assert.IsTrue(ecran.Label3.Visible)
            ' Within 1.5 s the clock text must match two digits, colon, two digits, colon, two
            ' digits.
            Assert.IsTrue(Attendre(Function() ecran.Label3.Text Like "##:##:##", 1500), "heure du jour")
            Cliquer(k.Button140)
            Assert.IsFalse(ecran.Label3.Visible)
        Finally
            k.CheckBox16.Checked = False
            Cliquer(k.Button11)
        End Try
        Assert.IsTrue(ecran.IsDisposed)
    End Sub

    ''' <summary>
    ''' Les boutons d'images : le logo chargé atteint tous les écrans ouverts, chaque image s'enregistre
    ''' dans un fichier, les boutons d'image par défaut posent REP/placeholder.png (lu depuis le dossier
    ''' de travail, celui du programme quand on le lance) et retirent l'ancienne image des écrans.
    ''' </summary>
    <Test>
    Public Sub LesBoutonsDImagesChargentEnregistrentEtRemplacent()
        Dim k = Console()
        Dim dossier = Environment.CurrentDirectory
        ' The default-image buttons read REP/placeholder.png relative to the working directory, so
        ' it is set to the program's folder here and restored in the Finally.
        Environment.CurrentDirectory = Path.GetDirectoryName(GetType(Kumite).Assembly.Location)
        Dim image = ImageDeTest()
        ' Opens the score, tatami and timer screens, each toggled by its own button, so the images
        ' can be checked on open screens.
        Cliquer(k.Button72) : Cliquer(k.Button11) : Cliquer(k.ButtonOpenForm8)
        Dim score = Ouverts(Of Form2)().Single(), tatami = Ouverts(Of Form6)().Single(), minuteur = Ouverts(Of Form8)().Single()
        Try
            Choisir(image, k.Button27)
            Choisir(image, k.Button107)
            Assert.AreEqual({Petite, Petite, Petite},
                            {score.PictureBox1.Image?.Size, tatami.PictureBox1.Image?.Size, minuteur.PictureBox4.Image?.Size})

            ' Each default button must put a 16 × 16 image in its console box.
            Dim defaut As (Bouton As Button, Image As PictureBox)() = {(k.Button12, k.PictureBox1), (k.Button13, k.PictureBox3), (k.Button14, k.PictureBox4),
                          (k.Button75, k.PictureBox2), (k.Button116, k.PictureBox7)}
            For Each d In defaut
                Cliquer(d.Bouton)
                Assert.AreEqual(New Size(16, 16), d.Image.Image?.Size, d.Bouton.Name)
            Next
            ' The default logo is not passed on to the score and tatami screens, whose images are
            ' removed, while the timer screen shows it.
            Assert.IsNull(score.PictureBox1.Image)
            Assert.IsNull(tatami.PictureBox1.Image)
            Assert.AreEqual(New Size(16, 16), minuteur.PictureBox4.Image?.Size, "logo par défaut sur l'écran minuteur")

            Dim enregistrer As (Bouton As Button, Image As PictureBox)() = {(k.Button23, k.PictureBox1), (k.Button24, k.PictureBox3), (k.Button26, k.PictureBox4),
                               (k.Button112, k.PictureBox2), (k.Button117, k.PictureBox7), (k.Button106, k.PictureBox6)}
            For Each s In enregistrer
                ' The file is deleted first, so the image read back is the one this click wrote
                ' and not one left by an earlier run.
                Dim fichier = Path.Combine(Path.GetTempPath(), s.Bouton.Name & ".png")
                File.Delete(fichier)
                Choisir(fichier, s.Bouton)
                ' Using disposes the image, which releases the file before a later run deletes it.
                Using lu = Drawing.Image.FromFile(fichier)
                    Assert.AreEqual(s.Image.Image.Size, lu.Size, s.Bouton.Name)
                End Using
            Next
        Finally
            ' The same toggle buttons as at the start, clicked again, close the three screens.
            Cliquer(k.Button72) : Cliquer(k.Button11) : Cliquer(k.ButtonOpenForm8)
            Environment.CurrentDirectory = dossier
            For Each p In {k.PictureBox1, k.PictureBox3, k.PictureBox4, k.PictureBox2, k.PictureBox7, k.PictureBox6}
                p.Image = Nothing
            Next
        End Try
    End Sub
End Class
