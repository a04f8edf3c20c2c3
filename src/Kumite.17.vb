Partial Public Class Kumite
    Inherits Form

End Class
