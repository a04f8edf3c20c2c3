Imports System.Globalization
Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>
<Assembly: LevelOfParallelism(1)>

''' <summary>
''' Starts the console as MyApplication does: the default Kumite instance is the main window, shown
''' once for the whole run on the test thread, in the French culture the program is written for.
''' </summary>
Public Module Programme
    Public Function Console() As Kumite
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Dim fenetre As Kumite = test.My.MyProject.Forms.Kumite
        If Not fenetre.Visible Then fenetre.Show()
        Application.DoEvents()
        Return fenetre
    End Function

    ''' <summary>Runs the message loop until the condition holds or the time is out.</summary>
    Public Function Attendre(condition As Func(Of Boolean), Optional millisecondes As Integer = 5000) As Boolean
        Dim chrono = Stopwatch.StartNew()
        While Not condition()
            If chrono.ElapsedMilliseconds > millisecondes Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Runs an action that may open modal dialogs (message boxes, file dialogs), gives each one the
    ''' answer (Cancel, as closing it does, unless another is asked for) and returns their captions.
    ''' </summary>
    Public Function AvecDialogues(action As Action, Optional reponse As DialogResult = DialogResult.Cancel) As List(Of String)
        Dim titres As New List(Of String)
        Dim minuterie As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                           titres.Add(f.Text)
                                           f.DialogResult = reponse
                                       Next
                                   End Sub
        minuterie.Start()
        Try
            action()
        Finally
            minuterie.Stop()
            minuterie.Dispose()
        End Try
        Return titres
    End Function

    ''' <summary>Writes into the folder a workbook whose sheet is empty and an unreadable .xlsx file.</summary>
    Public Function ClasseursVideEtIllisible(dossier As String) As String()
        Dim vide = Path.Combine(dossier, "vide.xlsx"), illisible = Path.Combine(dossier, "illisible.xlsx")
        Using classeur As New ClosedXML.Excel.XLWorkbook()
            classeur.Worksheets.Add("Feuille1")
            classeur.SaveAs(vide)
        End Using
        File.WriteAllText(illisible, "pas un classeur")
        Return {vide, illisible}
    End Function

    ''' <summary>Calls a private file step of a window, where its button would first open a file dialog.</summary>
    Public Sub Appeler(cible As Object, methode As String, chemin As String)
        cible.GetType().GetMethod(methode, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(cible, {chemin})
    End Sub
End Module
