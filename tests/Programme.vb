Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>
<Assembly: LevelOfParallelism(1)>

''' <summary>
''' Starts the console as MyApplication does: the default Kumite instance is the main window, shown
''' once for the whole run on the test thread.
''' </summary>
Public Module Programme
    Public Function Console() As Kumite
        Dim fenetre As Kumite = test.My.MyProject.Forms.Kumite
        If Not fenetre.Visible Then fenetre.Show()
        Application.DoEvents()
        Return fenetre
    End Function
End Module
