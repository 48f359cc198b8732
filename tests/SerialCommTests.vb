''' <summary>The main window's jobs, through serialComm's own handlers.</summary>
Public Class SerialCommTests

    <Fact>
    Public Sub StartListsTheBoardsPortAndUpToNineFirmwareFiles()
        ' Ten firmware files, fw0.bin to fw9.bin, while the test expects only nine distinct DEVICE
        ' entries.
        NewDesktop(Enumerable.Range(0, 10).Select(Function(i) "fw" & i & ".bin").ToArray())
        Using board As New Board("/dev/ttyACM90"), form As New serialComm()
            form.Show()
            Assert.Contains("Serial Port (/dev/ttyACM90)", form.ComboBox1.Items.Cast(Of String)())
            Assert.Equal(9, form.deviceChoice.Items.Cast(Of String)().Distinct().Count())
            Assert.All(form.deviceChoice.Items.Cast(Of String)(), Sub(item) Assert.Matches("^/fw\d\.bin$", item))
        End Using
        ' Without the firmwares folder the window opens with no error, and DEVICE empty.
        Directory.Delete(Path.Combine(NewDesktop(), "Firmware_Loader", "firmwares"))
        ' The emptied firmwares folder could be removed because a non-recursive Directory.Delete
        ' needs it empty. While attached, Application.ThreadException receives exceptions thrown
        ' in handlers during Show, so the list records them.
        Dim errors As New List(Of Exception)
        Dim recordError As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, recordError
        Using board As New Board("/dev/ttyACM90"), form As New serialComm()
            form.Show()
            ' Detached right after Show so only Load's errors are recorded.
            RemoveHandler Application.ThreadException, recordError
            Assert.Empty(errors)
            Assert.Contains("Serial Port (/dev/ttyACM90)", form.ComboBox1.Items.Cast(Of String)())
            Assert.Empty(form.deviceChoice.Items)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAPortResetsItAt1200Baud()
        NewDesktop()
        Using board As New Board("/dev/ttyACM91"), form As New serialComm()
            form.Show()
            ' Set 9600 first, so a 1200 reading can come only from the selection below.
            Run("stty", "-F /dev/ttyACM91 9600")
            ' Clearing the selection makes the next line a real change even if Show had already
            ' chosen this port.
            form.ComboBox1.SelectedIndex = -1
            form.ComboBox1.SelectedItem = "Serial Port (/dev/ttyACM91)"
            Assert.Equal("1200", Run("stty", "-F /dev/ttyACM91 speed"))
        End Using
    End Sub

    <Fact>
    Public Sub RefreshAddsAPortThatCameLaterOnce()
        NewDesktop()
        Using form As New serialComm()
            form.Show()
            Using board As New Board("/dev/ttyACM92")
                For refresh As Integer = 1 To 2
                    ' The board's link appears after Load listed the ports, so only refresh can
                    ' add it; a second refresh must not add it again.
                    form.Button2_Click(Nothing, EventArgs.Empty)
                    Assert.Equal(1, form.ComboBox1.Items.Cast(Of String)().Count(Function(item) item = "Serial Port (/dev/ttyACM92)"))
                Next
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ProgramRunsTheUploadCommandAndTheBoardGetsTheFirmware()
        ' The Desktop path and the file name both hold a space, so the command must quote both
        ' paths.
        Dim desktop As String = NewDesktop("app 1.bin")
        Dim copy As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Using board As New Board("/dev/ttyACM93", copy), form As New serialComm()
            form.Show()
            form.ComboBox1.SelectedItem = "Serial Port (/dev/ttyACM93)"
            form.deviceChoice.SelectedIndex = 0
            form.baudChoice.SelectedIndex = 0
            form.ProgramButton.Select()
            form.ProgramButton_Click(Nothing, EventArgs.Empty)
            ' The expected command mixes backslashes and slashes; stubs/cmd turns the backslashes
            ' into path separators before starting bossac.
            Assert.Equal("""" & desktop & "\Firmware_Loader\tools\1.7.0/bossac.exe"" -i -d --port=/dev/ttyACM93 -U true -w -v -b """ &
                         desktop & "\Firmware_Loader\firmwares/app 1.bin"" -R", form.responseBox.Text)
            Assert.Equal(100, form.ProgressBar1.Value)
            ' 1000 bytes go as three 256-byte pages and one of 232; the board saves what it
            ' receives to copy.
            Assert.True(WaitFor(Function() File.Exists(copy) AndAlso File.ReadAllBytes(copy).SequenceEqual(Firmware), 30))
        End Using
    End Sub

    ' PROGRAM and PREPARE: a missing choice gives its message, and no command runs.
    <Fact>
    Public Sub ProgramAndPrepareSayWhichChoiceIsMissingAndRunNothing()
        NewDesktop("app.bin")
        Using board As New Board("/dev/ttyACM94"), form As New serialComm()
            form.Show()
            For Each click As Action In {Sub() form.ProgramButton_Click(Nothing, EventArgs.Empty), Sub() form.Button3_Click(Nothing, EventArgs.Empty)}
                form.deviceChoice.SelectedIndex = 0
                form.baudChoice.SelectedIndex = -1
                ' Each click is expected to show exactly one message; MessagesShownBy closes the
                ' modal box from its timer so the click returns.
                Assert.Equal({"Please select 1200bps for Zero Board"}, MessagesShownBy(click))
                form.deviceChoice.SelectedIndex = -1
                form.baudChoice.SelectedIndex = 0
                Assert.Equal({"Please Select a device program to be uploaded from the drop drop list"}, MessagesShownBy(click))
                ' An empty responseBox and a zero progress bar show that no command ran.
                Assert.Equal("", form.responseBox.Text)
                Assert.Equal(0, form.ProgressBar1.Value)
            Next
        End Using
    End Sub

    ' PREPARE restarts the process that runs it, so the built program runs in its own process here,
    ' and xdotool chooses and clicks as a user would.
    <Fact>
    Public Sub PrepareRunsTheUploadCommandThroughCmdAndRestartsTheProgram()
        NewDesktop("app.bin")
        Dim copy As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim marker As String = Guid.NewGuid().ToString()
        Using board As New Board("/dev/ttyACM95", copy)
            ' The marker on the program's command line lets ProcessesWith find its processes in
            ' /proc, the restarted one included.
            Dim program As Process = Process.Start(New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceProgrammer.exe") & " " & marker) With {.UseShellExecute = False})
            Try
                Dim window As String = ""
                Assert.True(WaitFor(Function()
                                        window = Run("xdotool", "search --onlyvisible --name ""^Device Programmer$""")
                                        Return window <> ""
                                    End Function, 30))
                ' DEVICE: its first file, with the mouse; BAUD RATE and COM PORT with the keyboard.
                Dim port As Integer = Array.IndexOf(IO.Ports.SerialPort.GetPortNames(), "/dev/ttyACM95")
                ' Coordinates are relative to the window; the sleeps give each list time to open
                ' before keys reach it.
                Run("xdotool", "sleep 1 mousemove --window " & window & " 425 33 click 1 sleep 0.5 mousemove --window " & window & " 200 52 click 1 sleep 0.3 " &
                    "mousemove --window " & window & " 425 67 click 1 sleep 0.5 key Down sleep 0.3 key Return sleep 0.3 " &
                    "mousemove --window " & window & " 170 67 click 1 sleep 0.5 key Home" & String.Concat(Enumerable.Repeat(" key Down", port)) & " key Return sleep 0.3 " &
                    "mousemove --window " & window & " 258 120 click 1")
                ' The first process must exit within 30 seconds, as PREPARE restarts the program.
                Assert.True(program.WaitForExit(30000))
                Assert.True(WaitFor(Function() File.Exists(copy) AndAlso File.ReadAllBytes(copy).SequenceEqual(Firmware), 30))
                ' A process still carries the marker and a Device Programmer window exists again,
                ' so the restarted program came up.
                Assert.True(WaitFor(Function() ProcessesWith(marker).Any() AndAlso Run("xdotool", "search --name ""^Device Programmer$""") <> "", 30))
            Finally
                ' Kills every marked process, the restarted program included, so none outlives the
                ' test.
                Run("kill", String.Join(" ", ProcessesWith(marker)))
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheResponseBox()
        NewDesktop()
        Using form As New serialComm()
            form.Show()
            form.responseBox.Text = "bossac.exe -i -d"
            form.clearButton_Click(Nothing, EventArgs.Empty)
            Assert.Equal("", form.responseBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ContinueOpensTheSerialTerminalAndClosesTheMainWindow()
        NewDesktop()
        ' Not in a Using block: CONTINUE is expected to dispose the main window itself.
        Dim form As New serialComm()
        form.Show()
        form.Button1_Click(Nothing, EventArgs.Empty)
        Dim terminal As fwterm = Application.OpenForms.OfType(Of fwterm)().Single()
        Assert.True(terminal.Visible)
        Assert.True(form.IsDisposed)
        ' Closing the terminal raises FormClosed, which fwterm handles by closing its port.
        terminal.Close()
    End Sub

End Class
