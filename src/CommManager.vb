Imports System.IO.Ports

''' <summary>
''' The serial link to a GPS receiver: the settings are given first, OpenPort then configures and
''' opens comPort.
''' </summary>
Public Class CommManager
    Public comPort As New SerialPort
    Public PortName As String = "COM1"
    Public Parity As Parity = Parity.None
    Public StopBits As StopBits = StopBits.One
    Public DataBits As Integer = 8
    Public BaudRate As Integer = 4800

    Public Sub OpenPort()
        comPort.PortName = PortName
        comPort.Parity = Parity
        comPort.StopBits = StopBits
        comPort.DataBits = DataBits
        comPort.BaudRate = BaudRate
        comPort.Open()
    End Sub

    Public Sub ClosePort()
        comPort.Close()
    End Sub
End Class
