Public Class SecondaryScreenForm
    Inherits Form
    Public Sub DemarrerChrono()
    End Sub
End Class
