''' <summary>
''' An empty user control: it inherits UserControl and adds no members.
''' </summary>
Public Class UC_Form12
    Inherits UserControl
End Class
