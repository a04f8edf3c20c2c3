Public Class Form3
    Inherits Form
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Public Sub UpdateLabel2(texte As String)
    End Sub
    Public Sub UpdateLabel4(texte As String)
    End Sub
    Public Sub UpdateLabel5(texte As String)
    End Sub
    Public Sub UpdateLabel6(texte As String)
    End Sub
    Public Sub UpdateTB14(texte As String)
    End Sub
    Public Sub UpdateTB15(texte As String)
    End Sub
    Public Sub UpdateTB16(texte As String)
    End Sub
    Public Sub Set3Image(img As Image)
    End Sub
    Public Sub Set4Image(img As Image)
    End Sub
End Class
