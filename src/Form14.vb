Public Class Form14
    Inherits Form
End Class
