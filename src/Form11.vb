Public Class Form11
    Inherits Form
    Public Event ValueSelected(index As Integer, value As Decimal)
    Public Sub New(index As Integer)
    End Sub
End Class
