' Stand-in for Windows' WMI (System.Management), which this machine lacks: Mono's own
' ManagementObjectSearcher.Get throws NotImplementedException. serialComm lists the serial ports
' with the query "SELECT * FROM Win32_SerialPort" and reads each one's "Name"; this gives one
' object per port that Mono's SerialPort.GetPortNames() finds, named as Windows names them,
' "<description> (<port>)", such as "Serial Port (/dev/ttyACM0)".
Public Class ManagementObjectSearcher

    Private ReadOnly query As String

    Public Sub New(ByVal scope As String, ByVal queryString As String)
        query = queryString
    End Sub

    Public Function [Get]() As List(Of ManagementObject)
        Dim found As New List(Of ManagementObject)
        If query.EndsWith(" Win32_SerialPort", StringComparison.OrdinalIgnoreCase) Then
            For Each port As String In IO.Ports.SerialPort.GetPortNames()
                found.Add(New ManagementObject("Serial Port (" & port & ")"))
            Next
        End If
        Return found
    End Function

End Class

Public Class ManagementObject

    Private ReadOnly name As String

    Public Sub New(ByVal portName As String)
        name = portName
    End Sub

    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Return If(propertyName = "Name", name, Nothing)
        End Get
    End Property

End Class
