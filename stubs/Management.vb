' Stand-in for WMI's ManagementObjectSearcher (System.Management), which Mono does not implement.
' It answers the one query the program makes, the serial devices of Win32_PnPEntity, with this
' machine's serial ports, named as Windows names them: "<description> (<port>)".
Imports System.IO.Ports

Namespace Global.System.Management
    Public Class ManagementObjectSearcher
        Public Sub New(queryString As String)
        End Sub

        Public Function [Get]() As List(Of ManagementObject)
            Dim resultats As New List(Of ManagementObject)
            For Each port As String In SerialPort.GetPortNames()
                Dim description As String = If(port.Contains("rfcomm"), "Standard Serial over Bluetooth link", "Communications Port")
                resultats.Add(New ManagementObject(description & " (" & port & ")"))
            Next
            Return resultats
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly nom As String

        Public Sub New(name As String)
            nom = name
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return If(propertyName = "Name", nom, Nothing)
            End Get
        End Property
    End Class
End Namespace
