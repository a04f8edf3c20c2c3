''' <summary>
''' State of the kumite chronometer's minutes/seconds setting, shared by the reset handlers.
''' </summary>
Public Module MDX
    Public TickCounter As Integer
    Public MNTE As Integer
    Public Seconds As Integer
    Public Milliseconds As String
    Public Started As Boolean
    Public Reset As Boolean
End Module
