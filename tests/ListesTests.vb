Imports System.Reflection
Imports System.Net.Sockets

''' <summary>
''' Les listes de rencontres ouvertes depuis l'onglet « Listes » de Kumite (Form12 kumite, Form13
''' kata à drapeaux, Form14 kata à points) et les fichiers des grilles de résultats kata.
''' </summary>
<TestFixture>
Public Class ListesTests
    ''' <summary>Un clic de souris au milieu d'une case de la grille, comme l'opérateur le fait.</summary>
    Private Shared Sub Cliquer(grille As DataGridView, colonne As Integer, ligne As Integer)
        ' With cutOverflow False the rectangle covers the whole cell even when part of it is
        ' scrolled out of view, and the click lands at its centre: a cell at X=100 and Width=80 is
        ' clicked at x=140.
        Dim r = grille.GetCellDisplayRectangle(colonne, ligne, False)
        Dim souris As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' These protected handlers are called in the order a real click raises them, so the grid's
        ' own cell events fire without a real mouse or focus; OnClick takes EventArgs, which the
        ' MouseEventArgs object also is.
        For Each nom In {"OnMouseDown", "OnMouseUp", "OnClick", "OnMouseClick"}
            Dim type = If(nom = "OnClick", GetType(EventArgs), GetType(MouseEventArgs))
            ' GetMethod is given the exact parameter type so that it resolves one signature, and
            ' Invoke fails if the grid type has no such non-public instance method.
            GetType(DataGridView).GetMethod(nom, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {type}, Nothing).Invoke(grille, {souris})
        Next
    End Sub

    ''' <summary>
    ''' Ouvre une liste par son bouton de l'onglet « Listes ». Une exception dans son Load ferait
    ''' quitter tout le programme sous Mono : elle est recueillie et fait échouer le test.
    ''' </summary>
    Private Shared Function Ouvrir(Of T As Form)(bouton As Func(Of Kumite, Button)) As T
        Dim k = Console()
        Dim erreurs As New List(Of Exception)
        ' While this handler is attached, exceptions that Windows Forms routes to
        ' Application.ThreadException during the click go into the list instead of ending the run.
        Dim recueil As Threading.ThreadExceptionEventHandler = Sub(o, e) erreurs.Add(e.Exception)
        AddHandler Application.ThreadException, recueil
        Try
            ' The list buttons sit on TabPage22, and PerformClick does nothing on a button that
            ' cannot be selected, so this tab must be shown first.
            k.TabControl1.SelectedTab = k.TabPage22
            bouton(k).PerformClick()
        Finally
            RemoveHandler Application.ThreadException, recueil
            ' The first tab is put back in the Finally block even when the click throws, so later
            ' tests start from it.
            k.TabControl1.SelectedTab = k.TabPage1
        End Try
        ' The assertion comes after the Finally block, so the handler is already removed when it
        ' fails.
        Assert.IsEmpty(erreurs, "ouverture de " & GetType(T).Name)
        ' Single fails when no form of type T or more than one is open, so each opening also
        ' checks that the button did not create a second copy.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Met de côté le fichier de session d'une liste (dossier du programme), lance l'action dans un
    ''' autre dossier courant, comme après un dialogue de fichier sous Windows, ferme les listes
    ''' restées ouvertes et remet le fichier tel qu'il était.
    ''' </summary>
    Private Shared Sub AvecSession(nom As String, action As Action)
        Dim chemin = Session(nom)
        ' Nothing marks a file that did not exist, so the restore step deletes whatever the test
        ' wrote instead of writing bytes back.
        Dim avant As Byte() = If(File.Exists(chemin), File.ReadAllBytes(chemin), Nothing)
        ' Deleting the file makes the list start empty unless the test writes its own content
        ' first.
        File.Delete(chemin)
        Dim courant = Environment.CurrentDirectory
        ' Session resolves against Application.StartupPath, so moving the current directory away
        ' means a relative path would no longer point at the file the test writes or reads.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            action()
        Finally
            Environment.CurrentDirectory = courant
            ' ToList takes a copy first, because closing a form removes it from OpenForms while
            ' that collection is being enumerated.
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x Is Form12 OrElse TypeOf x Is Form13 OrElse TypeOf x Is Form14).ToList()
                f.Close()
            Next
            If avant Is Nothing Then File.Delete(chemin) Else File.WriteAllBytes(chemin, avant)
        End Try
    End Sub

    Private Shared Function Session(nom As String) As String
        Return Path.Combine(Application.StartupPath, nom)
    End Function

    ''' <summary>Tape une rencontre dans les champs d'une liste (les katas seulement si la liste en a) et l'ajoute.</summary>
    Private Shared Function Ajouter(liste As Form, rouge As String, bleu As String) As List(Of String)
        ' Each entry is a control name and its text; Controls.Find with True also searches nested
        ' containers and returns an empty array for a name the form lacks, so those fields are
        ' simply skipped.
        For Each champ In {"TextBox2=" & rouge, "TextBox3=Lyon", "TextBox1=Unsu", "TextBox5=" & bleu, "TextBox4=Nice", "TextBox7=Jion", "TextBox6=Seniors"}
            ' The values contain no '=', so p(0) is the control name and p(1) the whole text.
            Dim p = champ.Split("="c)
            For Each boite In liste.Controls.Find(p(0), True)
                boite.Text = p(1)
            Next
        Next
        ' The captions of any dialogs Button2 opens are returned, so a refused entry shows up as
        ' {"Erreur"}.
        Return AvecDialogues(Sub() CType(liste.Controls.Find("Button2", True)(0), Button).PerformClick())
    End Function

    ''' <summary>Note le texte de champs de Kumite et rend l'action qui le remet.</summary>
    Private Shared Function Noter(ParamArray champs As Control()) As Action
        ' The texts are read now, and the returned action writes them back in the same order, so a
        ' test can put Kumite's fields back after changing them.
        Dim textes = champs.Select(Function(c) c.Text).ToArray()
        Return Sub()
                   For i = 0 To champs.Length - 1
                       champs(i).Text = textes(i)
                   Next
               End Sub
    End Function

    Private Shared Function Textes(ParamArray champs As Control()) As String()
        Return champs.Select(Function(c) c.Text).ToArray()
    End Function

    Private Shared Function Lignes(grille As DataGridView) As String()
        ' Each row becomes its cell values joined by ';', with Convert.ToString turning Nothing
        ' into "", so two grids compare as plain string arrays.
        Return grille.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join(";", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToArray()
    End Function

    ''' <summary>
    ''' Enregistre une liste en Excel et en CSV, la recharge de chaque fichier, puis essaie un
    ''' classeur sans rencontre : Form12 et Form13 ont chacune ces étapes (Button4 et Button5).
    ''' </summary>
    Private Shared Sub EnregistrerEtRecharger(liste As Form)
        ' Indexing (0) throws if the form has no control named DataGridView1.
        Dim grille = CType(liste.Controls.Find("DataGridView1", True)(0), DataGridView)
        Dim attendu = Lignes(grille)
        ' The "N" format gives 32 hex digits without hyphens, so each run gets a new folder that
        ' cannot clash with another.
        Dim dossier = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "listes_" & Guid.NewGuid().ToString("N"))).FullName
        Try
            Dim classeur = Path.Combine(dossier, "liste.xlsx"), texte = Path.Combine(dossier, "liste.csv")
            ' Appeler runs the private save step with a path, skipping the file dialog; any
            ' message box the step shows is closed with Cancel.
            AvecDialogues(Sub() Appeler(liste, "Export2ToExcel", classeur))
            AvecDialogues(Sub() Appeler(liste, "Sauvegarder2EnCSV", texte))
            ' The rows are cleared so that the comparison after loading proves the rows came from
            ' the file and were not left over.
            grille.Rows.Clear()
            Appeler(liste, "ChargerDepuis2Excel", classeur)
            CollectionAssert.AreEqual(attendu, Lignes(grille), "rechargée du classeur")
            ' Le CSV n'a pas les colonnes de boutons : la liste rechargée doit les garder en tête.
            grille.Rows.Clear()
            Appeler(liste, "ChargerDepuis2CSV", texte)
            CollectionAssert.AreEqual(attendu, Lignes(grille), "rechargée du CSV")
            ' Un classeur sans rencontre ou illisible : un message, et la liste reste.
            Dim vide = Path.Combine(dossier, "vide.xlsx"), illisible = Path.Combine(dossier, "illisible.xlsx")
            Using classeurVide As New ClosedXML.Excel.XLWorkbook()
                ' The only value is a text in cell A2, so the workbook opens but holds no meeting
                ' row.
                classeurVide.Worksheets.Add("Feuille1").Cell(2, 1).Value = "Tatami"
                classeurVide.SaveAs(vide)
            End Using
            ' Plain text with an .xlsx extension is not a valid workbook, so ClosedXML cannot open
            ' it.
            File.WriteAllText(illisible, "pas un classeur")
            For Each fichier In {vide, illisible}
                ' Each bad file must raise exactly one dialog, and the next assertion checks that
                ' the rows from before are unchanged.
                Assert.AreEqual(1, AvecDialogues(Sub() Appeler(liste, "ChargerDepuis2Excel", fichier)).Count, fichier)
                CollectionAssert.AreEqual(attendu, Lignes(grille), fichier)
            Next
        Finally
            ' The folder and every file in it are deleted recursively, even when an assertion
            ' fails.
            Directory.Delete(dossier, True)
        End Try
    End Sub

    <Test>
    Public Sub LaListeKumiteSOuvreUneFoisEtGardeSesLignesALaFermeture()
        AvecSession("data.csv",
            Sub()
                ' La deuxième ligne a un champ de trop (un ';' tapé dans un nom) : elle est écartée
                ' sans empêcher l'ouverture.
                File.WriteAllLines(Session("data.csv"), {"🗑️;✏️;➕;2;Aiko;Lyon;Bruno;Nice;Seniors;10:00:00",
                                                "🗑️;✏️;➕;2;Ai;ko;Lyon;Bruno;Nice;Seniors;10:00:00"})
                ' The first line has the expected ten fields, so only it becomes a row.
                Dim f = Ouvrir(Of Form12)(Function(x) x.Button135)
                Assert.AreEqual(1, f.DataGridView1.Rows.Count)
                Assert.IsTrue(f.TopMost)
                ' The second click must bring back the same instance, and Ouvrir's Single would
                ' also fail if a second list had been opened.
                Assert.AreSame(f, Ouvrir(Of Form12)(Function(x) x.Button135), "un second clic ramène la même liste")
                Ajouter(f, "Chloé", "Dana")
                ' After Button1, reopening must show the file's row and then the added one;
                ' Cells(4) is the red name, the field after the three glyph columns and the
                ' tatami.
                f.Button1.PerformClick()
                f = Ouvrir(Of Form12)(Function(x) x.Button135)
                ' f is reassigned because Button1 has already been pressed on the old instance.
                CollectionAssert.AreEqual({"Aiko", "Chloé"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(4).Value))
            End Sub)
    End Sub

    <Test>
    Public Sub LaListeKumiteAjouteModifieEtSupprimeSesRencontres()
        AvecSession("data.csv",
            Sub()
                Dim f = Ouvrir(Of Form12)(Function(x) x.Button135)
                Dim g = f.DataGridView1
                ' A blank red name must raise a single Erreur dialog and add no row.
                CollectionAssert.AreEqual({"Erreur"}, Ajouter(f, "", "Bruno"), "un nom rouge vide est refusé")
                Assert.AreEqual(0, g.Rows.Count)
                Ajouter(f, "Aiko", "Bruno")
                Ajouter(f, "Chloé", "Dana")
                Assert.AreEqual("", f.TextBox2.Text, "les champs sont vidés après l'ajout")
                ' ✏️ charge la rencontre dans les champs ; Button6 l'y remet modifiée, même si une
                ' case d'une autre ligne a été cliquée entre-temps.
                AvecDialogues(Sub() Cliquer(g, 1, 1), DialogResult.OK)
                ' Column 1 of row 1 is ✏️ on the second meeting; after OK the form's fields hold
                ' that meeting, so the red name reads Chloé.
                Assert.AreEqual("Chloé", f.TextBox2.Text)
                f.TextBox2.Text = "Chloe"
                ' Column 5 of row 0 is the first meeting's red club, clicked between ✏️ and
                ' Button6, with No given to any question it raises.
                AvecDialogues(Sub() Cliquer(g, 5, 0), DialogResult.No)
                AvecDialogues(Sub() f.Button6.PerformClick())
                ' Only the row loaded by ✏️ changes; row 0 keeps Aiko.
                Assert.AreEqual({"Aiko", "Chloe"}, {g.Rows(0).Cells(4).Value, g.Rows(1).Cells(4).Value})
                ' 🗑️ et Button7 demandent confirmation : Non garde, Oui retire.
                AvecDialogues(Sub() Cliquer(g, 0, 0), DialogResult.No)
                ' Answering No on 🗑️ leaves both rows.
                Assert.AreEqual(2, g.Rows.Count)
                AvecDialogues(Sub() Cliquer(g, 0, 0), DialogResult.Yes)
                ' Yes on row 0 removes Aiko, and Single checks that exactly one row is left.
                Assert.AreEqual("Chloe", g.Rows.Cast(Of DataGridViewRow)().Single().Cells(4).Value)
                ' Answering Yes to Button7's question must empty the grid.
                AvecDialogues(Sub() f.Button7.PerformClick(), DialogResult.Yes)
                Assert.AreEqual(0, g.Rows.Count)
            End Sub)
    End Sub

    <Test>
    Public Sub UneRencontreDeLaListeKumitePasseDansKumite()
        Dim k = Console()
        ' The transfer overwrites Label29 and TextBox22, so their texts are saved and written back
        ' at the end of the test.
        Dim remettre = Noter(k.Label29, k.TextBox22)
        AvecSession("data.csv",
            Sub()
                Dim f = Ouvrir(Of Form12)(Function(x) x.Button135)
                f.NumericUpDown1.Value = 4
                Ajouter(f, "Aiko", "Bruno")
                ' Button32 is pressed before any transfer, and the assertion after the refused
                ' transfer expects NomRouge to be empty at this point.
                k.Button32.PerformClick()
                ' ➕ demande confirmation : Non ne transfère rien.
                AvecDialogues(Sub() Cliquer(f.DataGridView1, 2, 0), DialogResult.No)
                Assert.AreEqual("", k.NomRouge.Text)
                AvecDialogues(Sub() Cliquer(f.DataGridView1, 2, 0), DialogResult.Yes)
                ' The expected values are the red name and club, the blue name and club, the
                ' tatami from NumericUpDown1 (4), and the category.
                CollectionAssert.AreEqual({"Aiko", "Lyon", "Bruno", "Nice", "4", "Seniors"},
                                          Textes(k.NomRouge, k.EquipeRouge, k.TextBox4, k.TextBox3, k.Label29, k.TextBox22))
                ' Un clic sur un nom ouvre le choix du côté : le bleu de la liste devient le rouge de Kumite.
                Cliquer(f.DataGridView1, 6, 0)
                ' The side chooser is found as the one visible ComboBox on the list, and Single
                ' fails if there is none or there are several.
                Dim choix = f.Controls.OfType(Of ComboBox)().Single(Function(c) c.Visible)
                choix.SelectedItem = "Combattant(e) Rouge"
                ' Column 6 holds the blue name Bruno; sent as red, it fills the red side, while
                ' TextBox4 still holds Bruno from the earlier transfer.
                CollectionAssert.AreEqual({"Bruno", "Nice", "Bruno"}, Textes(k.NomRouge, k.EquipeRouge, k.TextBox4))
                Assert.IsFalse(choix.Visible)
                ' La même action choisie à nouveau agit encore.
                Cliquer(f.DataGridView1, 4, 0)
                ' The chooser already holds this item from the previous pick, yet after a click on
                ' column 4, the red name, the test expects the pick to act again and bring back
                ' Aiko and Lyon.
                choix.SelectedItem = "Combattant(e) Rouge"
                CollectionAssert.AreEqual({"Aiko", "Lyon"}, Textes(k.NomRouge, k.EquipeRouge))
            End Sub)
        ' Button32 is pressed again and the saved texts are written back so the next test finds
        ' Kumite as it was.
        k.Button32.PerformClick()
        remettre()
    End Sub

    <Test>
    Public Sub LaListeKumiteSEnregistreEtSeRechargeEnExcelEtEnCSV()
        AvecSession("data.csv",
            Sub()
                Dim f = Ouvrir(Of Form12)(Function(x) x.Button135)
                ' Button4 on an empty list must show one Attention dialog and nothing else.
                CollectionAssert.AreEqual({"Attention"}, AvecDialogues(Sub() f.Button4.PerformClick()), "une liste vide n'est pas enregistrée")
                Ajouter(f, "Aiko", "Bruno")
                EnregistrerEtRecharger(f)
            End Sub)
    End Sub

    <Test>
    Public Sub LaListeKataADrapeauxEnvoieSesKatasEtGardeSesLignes()
        Dim k = Console()
        ' These eight fields receive the kata transfers, so they are saved and written back after
        ' the session.
        Dim remettre = Noter(k.TextBox16, k.TextBox15, k.TextBox14, k.TextBox19, k.TextBox18, k.TextBox17, k.TextBox20, k.Label29)
        AvecSession("dataKata13.csv",
            Sub()
                ' The line has thirteen fields because "Ai;ko" splits in two, one more than a kata
                ' row holds, so it is rejected.
                File.WriteAllText(Session("dataKata13.csv"), "🗑️;✏️;➕;2;Ai;ko;Lyon;Unsu;Bruno;Nice;Jion;Seniors;10:00:00" & vbLf)
                Dim f = Ouvrir(Of Form13)(Function(x) x.Button136)
                Assert.AreEqual(0, f.DataGridView1.Rows.Count, "la ligne au champ de trop est écartée")
                f.NumericUpDown1.Value = 4
                Ajouter(f, "Aiko", "Bruno")
                AvecDialogues(Sub() Cliquer(f.DataGridView1, 2, 0), DialogResult.Yes)
                ' The expected values are the red name, club and kata, the blue name, club and
                ' kata, the category, and the tatami from NumericUpDown1 (4).
                CollectionAssert.AreEqual({"Aiko", "Lyon", "Unsu", "Bruno", "Nice", "Jion", "Seniors", "4"},
                                          Textes(k.TextBox16, k.TextBox15, k.TextBox14, k.TextBox19, k.TextBox18, k.TextBox17, k.TextBox20, k.Label29))
                ' Un nom envoyé d'un seul côté emporte le tatami et la catégorie de sa rencontre.
                For Each cote In {"Combattant(e) Rouge", "Combattant(e) Bleu", "Combattant(e) Bleu"}
                    ' Label29 and TextBox20 are reset before each send, so the assertion proves
                    ' the send set them again; column 7 is the blue name Bruno.
                    k.Label29.Text = "1" : k.TextBox20.Text = ""
                    Cliquer(f.DataGridView1, 7, 0)
                    f.Controls.OfType(Of ComboBox)().Single(Function(c) c.Visible).SelectedItem = cote
                    CollectionAssert.AreEqual({"4", "Seniors"}, Textes(k.Label29, k.TextBox20), cote)
                Next
                ' ✏️ puis un clic dans une autre ligne : Button6 modifie la ligne chargée.
                Ajouter(f, "Chloé", "Dana")
                ' ✏️ on row 0 loads Aiko's meeting, and the click on column 5 of row 1 then tests
                ' that Button6 still edits row 0.
                AvecDialogues(Sub() Cliquer(f.DataGridView1, 1, 0), DialogResult.OK)
                f.TextBox2.Text = "Aika"
                AvecDialogues(Sub() Cliquer(f.DataGridView1, 5, 1), DialogResult.No)
                AvecDialogues(Sub() f.Button6.PerformClick())
                Assert.AreEqual({"Aika", "Chloé"}, {f.DataGridView1.Rows(0).Cells(4).Value, f.DataGridView1.Rows(1).Cells(4).Value})
                ' The kata row, with its three extra kata fields, goes through the same Excel and
                ' CSV round trip as the kumite list.
                EnregistrerEtRecharger(f)
                Dim gardees = Lignes(f.DataGridView1)
                f.Button1.PerformClick()
                ' The rows shown before Button1 must be the rows found after reopening.
                CollectionAssert.AreEqual(gardees, Lignes(Ouvrir(Of Form13)(Function(x) x.Button136).DataGridView1))
            End Sub)
        remettre()
    End Sub

    <Test>
    Public Sub LaListeKataAPointsModifieEnvoieEtGardeSesLignes()
        Dim k = Console()
        Dim remettre = Noter(k.TextBox5, k.TextBox2, k.TextBox1, k.TextBox13, k.TextBox12, k.TextBox7, k.TextBox21, k.Label29)
        AvecSession("dataKata14.csv",
            Sub()
                Dim f = Ouvrir(Of Form14)(Function(x) x.Button137)
                ' The tatami is set to 5, and the transfer must show it in Label29.
                f.NumericUpDown1.Value = 5
                Ajouter(f, "Aiko", "Bruno")
                ' Button6 before any ✏️ must raise Erreur, since no row is loaded.
                CollectionAssert.AreEqual({"Erreur"}, AvecDialogues(Sub() f.Button6.PerformClick()), "rien à modifier avant ✏️")
                AvecDialogues(Sub() Cliquer(f.DataGridView1, 1, 0), DialogResult.OK)
                ' TextBox7 holds the blue kata on this form, loaded from row 0.
                Assert.AreEqual("Jion", f.TextBox7.Text)
                f.TextBox7.Text = "Kanku"
                AvecDialogues(Sub() f.Button6.PerformClick())
                AvecDialogues(Sub() Cliquer(f.DataGridView1, 2, 0), DialogResult.Yes)
                ' The kata edited through ✏️ and Button6, Kanku, is the one the transfer must
                ' carry.
                CollectionAssert.AreEqual({"Aiko", "Lyon", "Unsu", "Bruno", "Nice", "Kanku", "Seniors", "5"},
                                          Textes(k.TextBox5, k.TextBox2, k.TextBox1, k.TextBox13, k.TextBox12, k.TextBox7, k.TextBox21, k.Label29))
                Dim gardees = Lignes(f.DataGridView1)
                f.Button1.PerformClick()
                CollectionAssert.AreEqual(gardees, Lignes(Ouvrir(Of Form14)(Function(x) x.Button137).DataGridView1))
            End Sub)
        remettre()
    End Sub

    <Test>
    Public Sub GetdataRenvoieLaListeOuverte()
        AvecSession("dataKata14.csv",
            Sub()
                Ajouter(Ouvrir(Of Form14)(Function(x) x.Button137), "Aiko", "Bruno")
                ' TimerExporter copie chaque seconde les grilles des listes ouvertes.
                Attendre(Function() False, 1500)
                Using client As New TcpClient("127.0.0.1", 5000)
                    ' Commands end with a line feed, one command a line.
                    Dim octets = Text.Encoding.UTF8.GetBytes("getdata" & vbLf)
                    client.GetStream().Write(octets, 0, octets.Length)
                    ' The reply is read asynchronously and awaited with Attendre, so the message
                    ' loop keeps running while it comes.
                    Dim lecture = New StreamReader(client.GetStream()).ReadLineAsync()
                    Assert.IsTrue(Attendre(Function() lecture.IsCompleted))
                    Dim reponse = Newtonsoft.Json.Linq.JObject.Parse(lecture.Result)
                    ' The JSON is keyed by form and grid name, each value an array of rows whose
                    ' Column2 holds the red name.
                    Assert.AreEqual("Aiko", reponse("Form14_DataGridView1")(0)("Column2").ToString())
                End Using
            End Sub)
    End Sub

    <Test>
    Public Sub LesResultatsKataSEnregistrentEtSeRechargentEnExcelEtEnCSV()
        Dim k = Console()
        Dim dossier = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "resultats_" & Guid.NewGuid().ToString("N"))).FullName
        Try
            For Each n In {"2", "3"}
                ' n picks the grid and builds the step names, for example Export2ToExcel or
                ' ChargerDepuis3CSV.
                Dim grille = If(n = "2", k.DataGridView2, k.DataGridView3)
                Dim colonnes = grille.Columns.Cast(Of DataGridViewColumn)().ToArray()
                ' The columns and the cell values are kept so that the Finally block can rebuild
                ' the grid as it was.
                Dim avant = grille.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray()).ToList()
                If n = "2" Then
                    k.AjouterLigneKata("2", "Aiko", "3", "Unsu", "Bruno", "0", "Jion", "Seniors")
                Else
                    ' The scores use a decimal comma, matching the fr-FR culture that Console
                    ' sets.
                    k.AjouterLigneKata2("2", "Aiko", "8,5", "8", "16,5", "Unsu", "Bruno", "7", "7,5", "14,5", "Jion", "Seniors")
                End If
                Dim attendu = Lignes(grille)
                Try
                    Dim classeur = Path.Combine(dossier, "resultats" & n & ".xlsx"), texte = Path.Combine(dossier, "resultats" & n & ".csv")
                    AvecDialogues(Sub() Appeler(k, "Export" & n & "ToExcel", classeur))
                    AvecDialogues(Sub() Appeler(k, "Sauvegarder" & n & "EnCSV", texte))
                    Appeler(k, "ChargerDepuis" & n & "Excel", classeur)
                    CollectionAssert.AreEqual(attendu, Lignes(grille), "rechargés du classeur")
                    Appeler(k, "ChargerDepuis" & n & "CSV", texte)
                    CollectionAssert.AreEqual(attendu, Lignes(grille), "rechargés du CSV")
                    ' Une feuille vide ou un fichier illisible : un message, et la grille reste.
                    For Each fichier In ClasseursVideEtIllisible(dossier)
                        Assert.AreEqual(1, AvecDialogues(Sub() Appeler(k, "ChargerDepuis" & n & "Excel", fichier)).Count, fichier)
                        CollectionAssert.AreEqual(attendu, Lignes(grille), fichier)
                    Next
                Finally
                    ' Clearing and re-adding the saved column objects restores the original
                    ' columns, whatever the loads did, before the old values are added back row by
                    ' row.
                    grille.Rows.Clear()
                    grille.Columns.Clear()
                    grille.Columns.AddRange(colonnes)
                    avant.ForEach(Sub(v) grille.Rows.Add(v))
                End Try
            Next
        Finally
            Directory.Delete(dossier, True)
        End Try
    End Sub
End Class
