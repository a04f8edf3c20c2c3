Public Class Form8
    Inherits Form
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Public Sub UpdateLabel1(texte As String)
    End Sub
    Public Sub MettreAJourChrono(texte As String)
    End Sub
    Public Sub SetImage(img As Image)
    End Sub
    Public Sub UpdateLabel22(b As Boolean)
    End Sub
End Class
