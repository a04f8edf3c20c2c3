''' <summary>
''' Le kata par les commandes de Kumite : les drapeaux des juges (TabPage13), les notes et leurs modes
''' de calcul (TabPage2), l'écran de kata Form10 sur le second écran et le choix d'une note (Form11).
''' </summary>
<TestFixture>
Public Class KataTests
    ''' <summary>
    ''' Shows the outer tab before the inner one. This makes the flag buttons selectable, since the
    ''' tests call PerformClick directly and it acts only on a button that can be selected.
    ''' </summary>
    Private Shared Sub Drapeaux(k As Kumite, page As TabPage)
        k.TabControl1.SelectedTab = k.TabPage13
        k.TabControl7.SelectedTab = page
    End Sub

    ''' <summary>
    ''' The same for the points tab: TabPage2 first, then its TabPage9.
    ''' </summary>
    Private Shared Sub Points(k As Kumite)
        k.TabControl1.SelectedTab = k.TabPage2
        k.TabControl5.SelectedTab = k.TabPage9
    End Sub

    ' Les notes des juges 1 à 7 : rouge athlétique, rouge technique, bleu athlétique, bleu technique.
    Private Shared Function RougeA(k As Kumite) As NumericUpDown()
        ' Index i is judge i + 1. Noter fills the boxes in this order, and the selector test
        ' expects index 0, NumericUpDown20, to be judge 1 red.
        Return {k.NumericUpDown20, k.NumericUpDown18, k.NumericUpDown16, k.NumericUpDown7, k.NumericUpDown9, k.NumericUpDown11, k.NumericUpDown13}
    End Function
    Private Shared Function RougeT(k As Kumite) As NumericUpDown()
        Return {k.NumericUpDown19, k.NumericUpDown17, k.NumericUpDown15, k.NumericUpDown8, k.NumericUpDown10, k.NumericUpDown12, k.NumericUpDown14}
    End Function
    Private Shared Function BleuA(k As Kumite) As NumericUpDown()
        Return {k.NumericUpDown40, k.NumericUpDown38, k.NumericUpDown30, k.NumericUpDown28, k.NumericUpDown26, k.NumericUpDown24, k.NumericUpDown22}
    End Function
    Private Shared Function BleuT(k As Kumite) As NumericUpDown()
        Return {k.NumericUpDown39, k.NumericUpDown34, k.NumericUpDown29, k.NumericUpDown27, k.NumericUpDown25, k.NumericUpDown23, k.NumericUpDown21}
    End Function

    ''' <summary>
    ''' Sets the first notes.Length judges in order and leaves the others as they were, so three
    ''' notes change judges 1 to 3 only. More than seven notes would overrun the array.
    ''' </summary>
    Private Shared Sub Noter(boites As NumericUpDown(), ParamArray notes As Decimal())
        For i = 0 To notes.Length - 1
            boites(i).Value = notes(i)
        Next
    End Sub

    ''' <summary>
    ''' Decimal.Parse follows the current culture and throws on text such as "--". That is why a
    ''' label that shows no discarded note is compared through its Text instead.
    ''' </summary>
    Private Shared Function Nombre(l As Label) As Decimal
        Return Decimal.Parse(l.Text)
    End Function

    ' Parties et totaux affichés : rouge Label150, Label152, Label153 ; bleu Label125, Label158, Label38.
    Private Shared Function Totaux(k As Kumite) As Decimal()
        ' The order is red athletic part, red technical part, red total, then the same three for
        ' blue; for example 14.4 + 8.4 = 22.8.
        Return {k.Label150, k.Label152, k.Label153, k.Label125, k.Label158, k.Label38}.Select(AddressOf Nombre).ToArray()
    End Function

    ''' <summary>
    ''' Fails unless exactly one Form10 is open and its top-left corner lies within the first
    ''' non-primary display.
    ''' </summary>
    Private Shared Function EcranKata() As Form10
        Dim ecrans = Application.OpenForms.OfType(Of Form10)().ToList()
        Assert.AreEqual(1, ecrans.Count, "un écran de kata par écran secondaire")
        Assert.IsTrue(Screen.AllScreens.First(Function(s) Not s.Primary).Bounds.Contains(ecrans(0).Location), "sur le second écran")
        Return ecrans(0)
    End Function

    ' Remet les notes à zéro, le mode trois juges sans technique et l'onglet du kumite.
    Private Shared Sub RemettreLesPoints(k As Kumite)
        ' Zeroes all 28 boxes: four sets of seven judges.
        For Each boite In RougeA(k).Concat(RougeT(k)).Concat(BleuA(k)).Concat(BleuT(k))
            boite.Value = 0
        Next
        ' RadioButton1 drops the technical notes, both weights go to 0, and Button110 selects
        ' three judges. The kumite tab is shown last.
        k.RadioButton1.Checked = True
        k.NumericUpDown4.Value = 0 : k.NumericUpDown3.Value = 0
        k.Button110.PerformClick()
        For Each t In {k.TextBox5, k.TextBox2, k.TextBox1, k.TextBox13, k.TextBox12, k.TextBox7, k.TextBox21}
            t.Text = ""
        Next
        k.TabControl1.SelectedTab = k.TabPage1
    End Sub

    ''' <summary>
    ''' On TabPage14, where these buttons sit, Button84 resets every judge's flag and Button101 goes
    ''' back to three judges.
    ''' </summary>
    Private Shared Sub RemettreLesDrapeaux(k As Kumite)
        Drapeaux(k, k.TabPage14)
        k.Button84.PerformClick()
        k.Button101.PerformClick()
        For Each t In {k.TextBox16, k.TextBox15, k.TextBox14, k.TextBox19, k.TextBox18, k.TextBox17, k.TextBox20}
            t.Text = ""
        Next
        ' Revenir au kumite remontre le bandeau du chrono que l'écran de kata cache.
        k.TabControl1.SelectedTab = k.TabPage1
    End Sub

    ' ---------------------------------------------------------------- Kata aux drapeaux

    <Test>
    Public Sub LesDrapeauxSeComptentEtLesRemisesAZeroLesEffacent()
        Dim k = Console()
        Drapeaux(k, k.TabPage14)
        Try
            k.Button87.PerformClick()
            k.Button95.PerformClick()
            k.Button89.PerformClick()
            ' Button87 gives judge 1 red, Button95 gives judge 2 blue and Button89 gives judge 3
            ' red. The six labels hold each judge's red and blue flag in pairs. Label132, Label133
            ' and Label131 are the red count, the blue count and the result.
            Assert.AreEqual({"1", "0", "0", "1", "1", "0"}, {k.Label134.Text, k.Label135.Text, k.Label136.Text, k.Label137.Text, k.Label138.Text, k.Label139.Text})
            Assert.AreEqual("2 1 Rouge", $"{k.Label132.Text} {k.Label133.Text} {k.Label131.Text}")
            ' Le juge 1 change d'avis : son drapeau rouge redevient gris et ne compte plus.
            k.Button94.PerformClick()
            Assert.AreEqual(Color.LightGray, k.Button87.BackColor)
            Assert.AreEqual("1 2 Bleu", $"{k.Label132.Text} {k.Label133.Text} {k.Label131.Text}")
            ' Le juge 2 remis à zéro à distance : son vote bleu sort du total.
            k.TraiterMessage("reset_juge2")
            Assert.AreEqual("Bleu", k.Button95.Text)
            Assert.AreEqual(Color.LightGray, k.Button95.BackColor)
            Assert.AreEqual("1 1 Égalité", $"{k.Label132.Text} {k.Label133.Text} {k.Label131.Text}")
            ' Tous les juges remis à zéro.
            k.Button84.PerformClick()
            Assert.AreEqual("0 0 Égalité", $"{k.Label132.Text} {k.Label133.Text} {k.Label131.Text}")
            Assert.IsTrue({k.Button87, k.Button89}.All(Function(b) b.Text = "Rouge" AndAlso b.BackColor = Color.LightGray))
            Assert.IsTrue({k.Button94, k.Button96}.All(Function(b) b.Text = "Bleu" AndAlso b.BackColor = Color.LightGray))
        Finally
            RemettreLesDrapeaux(k)
        End Try
    End Sub

    <Test>
    Public Sub LeNombreDeJugesMontreLeursPanneauxEtNeCompteQueLeursDrapeaux()
        Dim k = Console()
        Drapeaux(k, k.TabPage14)
        Dim panneaux = {k.Panel30, k.Panel29, k.Panel28, k.Panel27, k.Panel26, k.Panel25, k.Panel24}
        Try
            ' Button103 selects seven judges and shows every panel. Button87 and Button93 are red
            ' flags, and Button95 is a blue one.
            k.Button103.PerformClick()
            Assert.IsTrue(panneaux.All(Function(p) p.Visible))
            k.Button87.PerformClick()
            k.Button93.PerformClick()
            k.Button95.PerformClick()
            Assert.AreEqual("2 1 Rouge", $"{k.Label132.Text} {k.Label133.Text} {k.Label131.Text}")
            ' À cinq juges, le drapeau du septième ne compte plus.
            k.Button102.PerformClick()
            ' Only the first five panels stay visible. The counts are recomputed over those
            ' judges, so 2–1 becomes 1–1.
            Assert.AreEqual({True, True, True, True, True, False, False}, panneaux.Select(Function(p) p.Visible).ToArray())
            Assert.AreEqual("1 1 Égalité", $"{k.Label132.Text} {k.Label133.Text} {k.Label131.Text}")
            k.Button101.PerformClick()
            Assert.AreEqual({True, True, True, False, False, False, False}, panneaux.Select(Function(p) p.Visible).ToArray())
            Assert.AreEqual({"3 Juges activé", "5 Juges désactivé", "7 Juges désactivé"}, {k.Button101.Text, k.Button102.Text, k.Button103.Text})
        Finally
            RemettreLesDrapeaux(k)
        End Try
    End Sub

    <Test>
    Public Sub LesVainqueursAuxDrapeauxOuvrentLeurEcranEtSEnregistrent()
        Dim k = Console()
        Drapeaux(k, k.TabPage15)
        Try
            k.TextBox16.Text = "Aiko" : k.TextBox19.Text = "Ben" : k.TextBox20.Text = "Kata U18"
            ' Row count before the clicks. A winner button adds a row only when it opens its
            ' screen.
            Dim lignes = k.DataGridView2.Rows.Count
            k.Button79.PerformClick()
            Assert.AreEqual(1, Application.OpenForms.OfType(Of Form3)().Count())
            Assert.AreEqual(lignes + 1, k.DataGridView2.Rows.Count, "une ligne par victoire")
            ' New rows go first, so row 0 is the one just added.
            Dim ligne = k.DataGridView2.Rows(0)
            ' Cells 2, 3, 5 and 8 hold the winner's name, the red flag count from Label132, the
            ' opponent and the category.
            Assert.AreEqual({"Aiko", k.Label132.Text, "Ben", "Kata U18"}, {ligne.Cells(2).Value, ligne.Cells(3).Value, ligne.Cells(5).Value, ligne.Cells(8).Value})
            k.Button79.PerformClick()
            Assert.AreEqual(0, Application.OpenForms.OfType(Of Form3)().Count())
            ' Le vainqueur bleu vient en premier dans sa ligne.
            k.Button80.PerformClick()
            Assert.AreEqual(1, Application.OpenForms.OfType(Of Form4)().Count())
            Assert.AreEqual({"Ben", "Aiko"}, {k.DataGridView2.Rows(0).Cells(2).Value, k.DataGridView2.Rows(0).Cells(5).Value})
            k.Button80.PerformClick()
            Assert.AreEqual(0, Application.OpenForms.OfType(Of Form4)().Count())
            Assert.AreEqual(lignes + 2, k.DataGridView2.Rows.Count, "fermer n'enregistre rien")
        Finally
            RemettreLesDrapeaux(k)
        End Try
    End Sub

    <Test>
    Public Sub LEcranDeKataAuxDrapeauxMontreLesNomsLeTempsEtLeGagnant()
        Dim k = Console()
        ' Cinq juges restés choisis aux points : l'écran aux drapeaux garde ses notes lisibles.
        Points(k)
        ' Button111 on the points tab picks five judges. The flag screen is opened afterwards with
        ' that mode still chosen.
        k.Button111.PerformClick()
        Drapeaux(k, k.TabPage15)
        k.TextBox16.Text = "Aiko" : k.TextBox19.Text = "Ben" : k.TextBox20.Text = "Kata U18"
        ' Button104 opens the flag kata screen; clicked again in the Finally, it closes it.
        k.Button104.PerformClick()
        Try
            Dim ecran = EcranKata()
            Assert.AreEqual({"Aiko", "Ben", "Kata U18"}, {ecran.Label2.Text, ecran.Label6.Text, ecran.Label1.Text})
            k.TextBox19.Text = "Ben Ito"
            ' Names are followed live: editing TextBox19 after the screen opens changes Label6 at
            ' once.
            Assert.AreEqual("Ben Ito", ecran.Label6.Text)
            ' Le temps, caché (noir sur noir) à l'ouverture, s'affiche et s'enlève par Button108.
            Assert.AreEqual(Color.Black, ecran.Label22.ForeColor)
            k.Button108.PerformClick()
            Assert.AreEqual(Color.White, ecran.Label22.ForeColor)
            ' When shown, the screen's time is the console's Label27 text.
            Assert.AreEqual(k.Label27.Text, ecran.Label22.Text)
            Assert.IsTrue(k.Panel4.Visible, "le bandeau du chrono")
            k.Button108.PerformClick()
            Assert.AreEqual(Color.Black, ecran.Label22.ForeColor)
            Assert.IsFalse(k.Panel4.Visible)
            ' Cinq juges votent dans l'ordre : le gagnant ne s'affiche qu'au dernier drapeau.
            Drapeaux(k, k.TabPage14)
            k.Button102.PerformClick()
            ' Four votes, two red and two blue, give neither side a majority of five, so neither
            ' winner label is visible.
            For Each b In {k.Button87, k.Button88, k.Button96, k.Button97}
                b.PerformClick()
            Next
            Assert.IsFalse(ecran.Label9.Visible OrElse ecran.Label67.Visible)
            ' Button91 is the fifth flag, a red one, making it 3–2 for red.
            k.Button91.PerformClick()
            Assert.IsTrue(ecran.Label9.Visible, "gagnant rouge au cinquième drapeau")
            Assert.AreEqual("Gagnant(e)", ecran.Label9.Text)
            Assert.IsFalse(ecran.Label67.Visible)
            ' After Button98 the blue side has the majority, and only the blue winner label shows.
            k.Button98.PerformClick()
            Assert.AreEqual("Gagnant(e)", ecran.Label67.Text)
            Assert.IsTrue(ecran.Label67.Visible AndAlso Not ecran.Label9.Visible)
            k.Button84.PerformClick()
            Assert.IsFalse(ecran.Label9.Visible OrElse ecran.Label67.Visible, "la remise à zéro enlève le gagnant")
        Finally
            ' Closes the screen from TabPage15, then resets the flags and, on the points tab, the
            ' five-judge choice made at the start.
            Drapeaux(k, k.TabPage15)
            k.Button104.PerformClick()
            Assert.AreEqual(0, Application.OpenForms.OfType(Of Form10)().Count())
            RemettreLesDrapeaux(k)
            Points(k)
            RemettreLesPoints(k)
        End Try
    End Sub

    ' ---------------------------------------------------------------- Kata aux points

    <Test>
    Public Sub ChaqueModeDeJugesDonneSonTotalEtMontreLesNotesEcartees()
        Dim k = Console()
        Points(k)
        Try
            ' Seven notes per side, of which three judges use the first three: red 7 + 8 + 9 = 24,
            ' blue 9 + 5 + 7 = 21.
            Noter(RougeA(k), 7D, 8D, 9D, 6D, 7.5D, 8.5D, 6.5D)
            Noter(BleuA(k), 9D, 5D, 7D, 6.5D, 8D, 7.5D, 6D)
            k.Button110.PerformClick()
            Assert.AreEqual({24D, 21D}, {Nombre(k.Label153), Nombre(k.Label38)})
            ' With no note discarded, the high and low labels show "--".
            Assert.AreEqual("--", k.high1.Text)
            ' Cinq juges : la plus haute et la plus basse sont écartées.
            k.Button111.PerformClick()
            ' Red 7, 8, 9, 6, 7.5 without 9 and 6 gives 22.5; blue 9, 5, 7, 6.5, 8 without 9 and 5
            ' gives 21.5. high1 and low1 are red's discarded notes, Label162 and Label168 blue's.
            Assert.AreEqual({22.5D, 21.5D}, {Nombre(k.Label153), Nombre(k.Label38)})
            Assert.AreEqual({9D, 6D, 9D, 5D}, {Nombre(k.high1), Nombre(k.low1), Nombre(k.Label162), Nombre(k.Label168)})
            Assert.AreEqual("--", k.high2.Text)
            ' Sept juges, une note écartée à chaque bout.
            k.Button113.PerformClick()
            ' Red sums to 52.5, and 52.5 − 9 − 6 = 37.5; blue sums to 49, and 49 − 9 − 5 = 35.
            Assert.AreEqual({37.5D, 35D}, {Nombre(k.Label153), Nombre(k.Label38)})
            Assert.AreEqual({9D, 6D, 9D, 5D}, {Nombre(k.high1), Nombre(k.low1), Nombre(k.Label162), Nombre(k.Label168)})
            ' Sept juges, deux notes écartées à chaque bout.
            k.Button114.PerformClick()
            ' Red: 52.5 − (9 + 8.5) − (6 + 6.5) = 22.5. Blue: 49 − (9 + 8) − (5 + 6) = 21. high2,
            ' low2, Label167 and Label178 are the second notes dropped at each end.
            Assert.AreEqual({22.5D, 21D}, {Nombre(k.Label153), Nombre(k.Label38)})
            Assert.AreEqual({9D, 8.5D, 6D, 6.5D}, {Nombre(k.high1), Nombre(k.high2), Nombre(k.low1), Nombre(k.low2)})
            Assert.AreEqual({9D, 8D, 5D, 6D}, {Nombre(k.Label162), Nombre(k.Label167), Nombre(k.Label168), Nombre(k.Label178)})
        Finally
            RemettreLesPoints(k)
        End Try
    End Sub

    <Test>
    Public Sub AvecTechniqueLesDeuxPartiesSontPondereesPuisAdditionnees()
        Dim k = Console()
        Points(k)
        Try
            ' RadioButton2 brings in the technical notes. NumericUpDown4 weights the athletic part
            ' and NumericUpDown3 the technical part.
            k.RadioButton2.PerformClick()
            Assert.IsTrue(k.NumericUpDown19.Visible, "les notes techniques apparaissent")
            k.NumericUpDown4.Value = 0.6D
            k.NumericUpDown3.Value = 0.4D
            Noter(RougeA(k), 7D, 8D, 9D, 6D, 7.5D, 8.5D, 6.5D)
            Noter(RougeT(k), 8D, 7D, 6D, 9D, 5.5D, 7.5D, 8.5D)
            Noter(BleuA(k), 9D, 5D, 7D, 6.5D, 8D, 7.5D, 6D)
            Noter(BleuT(k), 6D, 7D, 8D, 5D, 9.5D, 6.5D, 7.5D)
            ' Partie athlétique × 0,6, partie technique × 0,4, puis leur somme, pour chaque mode.
            k.Button110.PerformClick()
            ' Three judges. Red: athletic 24 × 0.6 = 14.4, technical 21 × 0.4 = 8.4, total 22.8.
            ' Blue: 21 × 0.6 = 12.6 and 21 × 0.4 = 8.4, total 21.
            Assert.AreEqual({14.4D, 8.4D, 22.8D, 12.6D, 8.4D, 21D}, Totaux(k))
            k.Button111.PerformClick()
            ' Five judges. Red technical 8, 7, 6, 9, 5.5 loses 9 and 5.5, leaving 21 × 0.4 = 8.4,
            ' and red athletic is 22.5 × 0.6 = 13.5. Blue athletic is 21.5 × 0.6 = 12.9. high3,
            ' low3, Label164 and Label171 are the technical notes dropped.
            Assert.AreEqual({13.5D, 8.4D, 21.9D, 12.9D, 8.4D, 21.3D}, Totaux(k))
            Assert.AreEqual({9D, 5.5D, 9.5D, 5D}, {Nombre(k.high3), Nombre(k.low3), Nombre(k.Label164), Nombre(k.Label171)})
            k.Button113.PerformClick()
            ' Seven judges, one note dropped at each end. Red: technical 51.5 − 9 − 5.5 = 37, ×
            ' 0.4 = 14.8, plus athletic 37.5 × 0.6 = 22.5. Blue: athletic 35 × 0.6 = 21, technical
            ' 49.5 − 9.5 − 5 = 35, × 0.4 = 14.
            Assert.AreEqual({22.5D, 14.8D, 37.3D, 21D, 14D, 35D}, Totaux(k))
            k.Button114.PerformClick()
            ' Two dropped at each end. Red technical keeps 7, 7.5 and 8 = 22.5, × 0.4 = 9. Blue
            ' technical keeps 6.5, 7 and 7.5 = 21, × 0.4 = 8.4. high4, low4, Label165 and Label170
            ' are the second technical notes dropped.
            Assert.AreEqual({13.5D, 9D, 22.5D, 12.6D, 8.4D, 21D}, Totaux(k))
            Assert.AreEqual({8.5D, 6D, 8D, 6D}, {Nombre(k.high4), Nombre(k.low4), Nombre(k.Label165), Nombre(k.Label170)})
            ' Un poids changé refait le calcul.
            k.NumericUpDown4.Value = 1D
            ' Athletic weight 1 in the seven-judge, two-per-end mode gives 22.5 × 1 + 9 = 31.5,
            ' recomputed without any mode click.
            Assert.AreEqual(22.5D + 9D, Nombre(k.Label153))
            k.RadioButton1.PerformClick()
            Assert.IsFalse(k.NumericUpDown19.Visible)
            Assert.AreEqual(22.5D, Nombre(k.Label153), "sans technique, la seule partie athlétique")
            ' Button56 opens and then closes the red winner screen, which adds one row. That row
            ' is read and then removed, so the grid is left as it was.
            k.Button56.PerformClick()
            k.Button56.PerformClick()
            Dim ligne = k.DataGridView3.Rows(0)
            Dim techniques = {ligne.Cells(4).Value, ligne.Cells(9).Value}
            k.DataGridView3.Rows.Remove(ligne)
            Assert.AreEqual({"0", "0"}, techniques, "aucune partie technique cachée dans la ligne")
        Finally
            RemettreLesPoints(k)
        End Try
    End Sub

    <Test>
    Public Sub LInversionPuisLesVainqueursAuxPointsSEnregistrent()
        Dim k = Console()
        Points(k)
        Try
            k.TextBox5.Text = "Aiko" : k.TextBox2.Text = "Club A" : k.TextBox1.Text = "Info A"
            k.TextBox13.Text = "Ben" : k.TextBox12.Text = "Club B" : k.TextBox7.Text = "Info B"
            ' Button134 swaps every red field with its blue counterpart.
            k.Button134.PerformClick()
            Assert.AreEqual({"Ben", "Club B", "Info B", "Aiko", "Club A", "Info A"}, {k.TextBox5.Text, k.TextBox2.Text, k.TextBox1.Text, k.TextBox13.Text, k.TextBox12.Text, k.TextBox7.Text})
            ' Only judges 1 to 3 get red notes: 8 + 7 + 6 = 21.
            Noter(RougeA(k), 8D, 7D, 6D)
            k.TextBox21.Text = "Kata U18"
            Dim lignes = k.DataGridView3.Rows.Count
            k.Button56.PerformClick()
            Assert.AreEqual(1, Application.OpenForms.OfType(Of Form3)().Count())
            Assert.AreEqual(lignes + 1, k.DataGridView3.Rows.Count)
            Dim ligne = k.DataGridView3.Rows(0)
            ' Row 0 is the new row: cell 2 holds the winner, cell 7 the opponent, cell 12 the
            ' category and cell 5 the red total.
            Assert.AreEqual({"Ben", "Aiko", "Kata U18"}, {ligne.Cells(2).Value, ligne.Cells(7).Value, ligne.Cells(12).Value})
            Assert.AreEqual(21D, Decimal.Parse(ligne.Cells(5).Value), "le total rouge")
            k.Button56.PerformClick()
            Assert.AreEqual(0, Application.OpenForms.OfType(Of Form3)().Count())
            k.Button63.PerformClick()
            Assert.AreEqual(1, Application.OpenForms.OfType(Of Form4)().Count())
            ligne = k.DataGridView3.Rows(0)
            ' For a blue win the blue name comes first, and the red total moves to cell 10.
            Assert.AreEqual({"Aiko", "Ben"}, {ligne.Cells(2).Value, ligne.Cells(7).Value})
            Assert.AreEqual(21D, Decimal.Parse(ligne.Cells(10).Value), "le total rouge, en second")
            k.Button63.PerformClick()
            Assert.AreEqual(0, Application.OpenForms.OfType(Of Form4)().Count())
            Assert.AreEqual(lignes + 2, k.DataGridView3.Rows.Count)
        Finally
            RemettreLesPoints(k)
        End Try
    End Sub

    <Test>
    Public Sub LEcranDeKataAuxPointsSuitLesNotesLesNomsEtLePointage()
        Dim k = Console()
        k.TabControl1.SelectedTab = k.TabPage1
        ' The time is set on the kumite tab through NumericUpDown5, NumericUpDown6 and Button33,
        ' so the kata screen's time can be compared with the console's.
        k.NumericUpDown5.Value = 2 : k.NumericUpDown6.Value = 0
        k.Button33.PerformClick()
        Points(k)
        k.TextBox5.Text = "Aiko" : k.TextBox13.Text = "Ben"
        ' Judge 1 red athletic is set before opening; the screen's Label18 must show this note.
        k.NumericUpDown20.Value = 7.5D
        ' Button109 opens the points kata screen; clicked again in the Finally, it closes it.
        k.Button109.PerformClick()
        Try
            Dim ecran = EcranKata()
            Assert.AreEqual({"Aiko", "Ben"}, {ecran.Label2.Text, ecran.Label6.Text})
            Assert.AreEqual({k.Label27.Text, k.Label28.Text}, {ecran.Label22.Text, ecran.Label23.Text}, "le temps de la console")
            Assert.AreEqual(7.5D, Nombre(ecran.Label18))
            Assert.AreEqual("Enlever pointage", k.Button2.Text)
            Assert.IsTrue(ecran.Panel6.Visible AndAlso ecran.Label9.Visible)
            k.NumericUpDown20.Value = 8.5D
            k.NumericUpDown38.Value = 6D
            Assert.AreEqual(8.5D, Nombre(ecran.Label18))
            ' Label9 and Label67 are the red and blue totals: 8.5 from judge 1 red, and 6 from
            ' NumericUpDown38, judge 2 blue.
            Assert.AreEqual({8.5D, 6D}, {Nombre(ecran.Label9), Nombre(ecran.Label67)}, "les totaux")
            k.TextBox5.Text = "Aiko Sato"
            Assert.AreEqual("Aiko Sato", ecran.Label2.Text)
            ' Button2 toggles the scoring shown on the screen, and its caption names the next
            ' action.
            k.Button2.PerformClick()
            Assert.IsFalse(ecran.Panel6.Visible OrElse ecran.Panel7.Visible OrElse ecran.Label9.Visible)
            Assert.AreEqual("Afficher pointage", k.Button2.Text)
            k.Button2.PerformClick()
            Assert.IsTrue(ecran.Panel6.Visible AndAlso ecran.Panel7.Visible AndAlso ecran.Label9.Visible)
        Finally
            k.Button109.PerformClick()
            Assert.AreEqual(0, Application.OpenForms.OfType(Of Form10)().Count())
            ' Closing the screen puts Button2's caption back.
            Assert.AreEqual("Afficher pointage", k.Button2.Text)
            RemettreLesPoints(k)
        End Try
    End Sub

    <Test>
    Public Sub UnResultatSansUnePlusHauteNiUnePlusBasseSAfficheAinsiSurLEcran()
        Dim k = Console()
        Points(k)
        ' Seven judges, one note dropped at each end.
        k.Button113.PerformClick()
        Noter(RougeA(k), 7D, 8D, 9D, 6D, 7.5D, 8.5D, 6.5D)
        k.Button109.PerformClick()
        Try
            Dim ecran = EcranKata()
            ' L'écran lit les légendes des boutons de mode : seule celle de Button113 dit « activé ».
            StringAssert.EndsWith(" activé", k.Button113.Text)
            StringAssert.EndsWith("désactivé", k.Button114.Text)
            Dim marques = {ecran.Label18, ecran.Label19, ecran.Label21, ecran.Label24, ecran.Label25, ecran.Label26, ecran.Label27}
            ' With 7.2 for judge 1: 7.2 + 8 + 9 + 6 + 7.5 + 8.5 + 6.5 = 52.7, less 9 and 6 = 37.7.
            ' The marks colour the dropped highest note red and the dropped lowest yellow.
            k.NumericUpDown20.Value = 7.2D
            Assert.AreEqual(37.7D, Nombre(ecran.Label9))
            Assert.AreEqual({1, 1}, {marques.Count(Function(l) l.BackColor = Color.Red), marques.Count(Function(l) l.BackColor = Color.Yellow)})
            ' Label21 is judge 3, with 9, and Label24 is judge 4, with 6.
            Assert.AreEqual({Color.Red, Color.Yellow}, {ecran.Label21.BackColor, ecran.Label24.BackColor}, "9 en haut, 6 en bas")
            ' Le mode à deux notes écartées marque deux notes à chaque bout.
            k.Button114.PerformClick()
            ' Sorted as 6, 6.5, 7.2, 7.5, 8, 8.5, 9, minus two notes at each end, this leaves 7.2
            ' + 7.5 + 8 = 22.7.
            Assert.AreEqual(22.7D, Nombre(ecran.Label9))
            Assert.AreEqual({2, 2}, {marques.Count(Function(l) l.BackColor = Color.Red), marques.Count(Function(l) l.BackColor = Color.Yellow)})
            StringAssert.EndsWith("désactivé", k.Button113.Text)
        Finally
            k.Button109.PerformClick()
            RemettreLesPoints(k)
        End Try
    End Sub

    <Test>
    Public Sub UneNoteChoisieDansLeSelecteurVaAuBonJugeEtChangeLeTotal()
        Dim k = Console()
        Points(k)
        ' Filled in by the timer during ShowDialog and read after it returns.
        Dim modal As Boolean
        Dim selecteur As Form11 = Nothing
        Dim tours = 0
        ' Le sélecteur est modal : une minuterie le remplit pendant son ShowDialog, et au bout de
        ' 5 s ferme tout dialogue resté ouvert plutôt que de bloquer la suite.
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       ' At 50 ms a tick, more than 100 ticks is the 5 s limit.
                                       tours += 1
                                       Dim choix = Application.OpenForms.OfType(Of Form11)().FirstOrDefault()
                                       If tours > 100 Then
                                           For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                               f.Close()
                                           Next
                                       ElseIf choix IsNot Nothing AndAlso choix.Visible AndAlso selecteur Is Nothing Then
                                           selecteur = choix
                                           modal = choix.Modal
                                           ' Typed as the operator would type it; 8.5 is then
                                           ' expected in NumericUpDown20.
                                           choix.TextBox1.Text = "8,5"
                                           choix.Button1.PerformClick()
                                       End If
                                   End Sub
        Try
            ' Judge 3 red is set first so the total proves the chosen note was added: 8.5 + 0 + 7
            ' = 15.5.
            k.NumericUpDown16.Value = 7D
            minuterie.Start()
            ' Button55 opens the selector for judge 1 red. PerformClick returns only after the
            ' dialog has closed.
            k.Button55.PerformClick()
            Assert.IsTrue(modal, "le sélecteur s'ouvre en dialogue")
            Assert.IsTrue(selecteur.IsDisposed, "le sélecteur fermé est libéré")
            Assert.AreEqual(8.5D, k.NumericUpDown20.Value, "index 0 : juge 1 rouge, première note")
            Assert.AreEqual(0D, k.NumericUpDown18.Value)
            Assert.AreEqual(15.5D, Nombre(k.Label153))
        Finally
            ' Disposing stops the timer, so it cannot close a dialog of a later test.
            minuterie.Dispose()
            RemettreLesPoints(k)
        End Try
    End Sub
End Class
