''' <summary>The serial terminal that CONTINUE opens.</summary>
Public Class FwtermTests

    <Fact>
    Public Sub ALineSentToTheBoardComesBackInTheResponseBox()
        Using board As New Board("/dev/ttyACM96"), terminal As New fwterm()
            terminal.Show()
            ' Show raised Load, which filled portChoice from GetPortNames, so the board's link
            ' must exist before Show.
            terminal.portChoice.SelectedItem = "/dev/ttyACM96"
            terminal.baudChoice.SelectedItem = "115200"
            terminal.openPort_Click(Nothing, EventArgs.Empty)
            terminal.commandString.Text = "hello board"
            terminal.sendButton_Click(Nothing, EventArgs.Empty)
            ' The board echoes what it gets, and fwterm reads only on Timer1 ticks, so WaitFor's
            ' DoEvents loop lets the echo arrive, within 10 seconds.
            Assert.True(WaitFor(Function() terminal.responseBox.Text.Contains("hello board"), 10), terminal.responseBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoPortOpenTheResponseBoxSaysSo()
        Using terminal As New fwterm()
            terminal.Show()
            ' With nothing chosen, the open fails inside the handler's Try.
            terminal.openPort_Click(Nothing, EventArgs.Empty)
            Assert.Contains("Cannot open the port", terminal.responseBox.Text)
            terminal.sendButton_Click(Nothing, EventArgs.Empty)
            Assert.Contains("Cannot send", terminal.responseBox.Text)
        End Using
    End Sub

End Class
