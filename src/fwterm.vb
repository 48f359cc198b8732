''' <summary>
''' Serial terminal opened by CONTINUE. It opens the chosen port at the chosen rate, sends a typed
''' line to the board and shows what the board sends back.
''' </summary>
Public Class fwterm

    Private Sub fwterm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        portChoice.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
    End Sub

    Public Sub openPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openPort.Click
        Try
            With Me.SerialPort1
                .PortName = portChoice.Text
                .BaudRate = baudChoice.Text
                .Open()
            End With
            responseBox.AppendText("Opened " & SerialPort1.PortName & " at " & SerialPort1.BaudRate & vbCrLf)
        Catch err As Exception
            responseBox.AppendText("Cannot open the port: " & err.Message & vbCrLf)
        End Try
    End Sub

    Public Sub closePort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closePort.Click, MyBase.FormClosed
        SerialPort1.Close()
    End Sub

    Public Sub sendButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sendButton.Click
        Try
            SerialPort1.WriteLine(commandString.Text)
        Catch err As Exception
            responseBox.AppendText("Cannot send: " & err.Message & vbCrLf)
        End Try
    End Sub

    ' Mono never raises SerialPort.DataReceived, so what the board sends is read here, on the
    ' form's own thread, each time the timer ticks.
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then
            responseBox.AppendText(SerialPort1.ReadExisting())
        End If
    End Sub

End Class
