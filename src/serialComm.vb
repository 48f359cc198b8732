' Lists the serial ports that WMI reports and up to nine firmware files from a folder on the
' desktop, then builds a bossac command line from the chosen port and file and starts it through
' cmd. The load handler, the port combo's change handler and the refresh button all take the port
' name from inside the parentheses of the WMI Name. They store it in portselected, then open and
' close that port at 1200 baud. The two upload buttons read portselected together with the file
' selected in deviceChoice. Each check must pass before the command is built, shown in responseBox
' and started.
Imports System.Runtime.InteropServices
Imports System.Management

Public Class serialComm


    Dim strFileName(9) As String
    Dim strPath As String
    Dim prevComIndex As Integer
    Dim responseText As String
    Dim portselected As String
    Dim refreshflag As Boolean
    Dim deviceselected As String
    Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    ''' <summary>
    ''' The quoted bossac path under the desktop folder, ending at "--port=" so the port name can be
    ''' appended directly.
    ''' </summary>
    Dim finalshelluploadcmd1 = """" & folder & "\Firmware_Loader\tools\1.7.0/bossac.exe"" -i -d --port="
    ''' <summary>
    ''' Opens a quote before the firmwares folder; the file name and finalshelluploadcmd3 close it.
    ''' </summary>
    Dim finalshelluploadcmd2 = " -U true -w -v -b """ & folder & "\Firmware_Loader\firmwares"
    Dim finalshelluploadcmd3 = """ -R"
    Dim finalshellerasecmd2 = " -U true -i -e"
    Dim finalshelluploadcmd4 = " -U true -w -v -b " & folder & "\Firmware_Loader\firmwares"
    Dim finalshellerasecmd As String
    Dim Uploadcmd As String
    Dim serialNumber As String

    Private Declare Function GetTickCount Lib "kernel32" () As Integer


    Public Sub clearButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles clearButton.Click
        responseBox.Text = ""
    End Sub

    Public Sub exitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the file entry as listed, with its leading path separator.
    ''' </summary>
    Function getProgram() As String
        Return deviceChoice.SelectedItem
    End Function

    Public Sub serialComm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SplitItems1() As String
        Dim SplitItems2() As String


        Try


            ' Win32_SerialPort Name values carry the port in parentheses, such as "USB Serial
            ' Device (COM3)", which the parsing below relies on.
            Dim searcher As New ManagementObjectSearcher( _
                "root\cimv2", "SELECT * FROM Win32_SerialPort")

            For Each item As ManagementObject In searcher.Get()
                ComboBox1.Items.Add(item("Name"))
            Next
            ' With no ports found this line throws, and the empty Catch leaves ComboBox1 empty.
            ComboBox1.SelectedIndex = 0
        Catch err As Exception
        End Try


        Dim str As String
        ' With no item selected, str is Nothing, so Split throws and portselected stays unset,
        ' which the upload buttons then report.
        str = ComboBox1.SelectedItem
        Try
            ' For "USB Serial Device (COM3)", splitting on "(" gives "COM3)", and splitting that
            ' on ")" gives "COM3". A name without "(" throws before portselected is assigned.
            SplitItems1 = str.Split("(")
            SplitItems2 = SplitItems1(1).Split(")")

            portselected = SplitItems2(0)
            With Me.SerialPort1
                .PortName = portselected
                .RtsEnable = True
                .DataBits = 8
                .BaudRate = 1200
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                ' The port is opened and closed at once at 1200 baud, 8N1, with RTS on. Any
                ' failure to open, such as a busy port, is swallowed.
                .Open()
                .Close()
            End With
        Catch err As Exception

        End Try

        strPath = folder & "\Firmware_Loader\firmwares"
        Dim strFiles(9) As String
        Try
            ' If the folder is missing, GetFiles throws and deviceChoice stays empty. Otherwise
            ' the first nine files in the order returned are listed, at indexes 0 to 8.
            Dim firmwareFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(strPath)
            'populate the combo box with files located in the strPath
            For cntr = 0 To Math.Min(8, firmwareFiles.Count - 1)
                strFiles(cntr) = firmwareFiles.Item(cntr)


                ' Cutting at the last path separator keeps that separator, so "…\firmwares\app.bin"
                ' is listed as "\app.bin" (under Mono, "/app.bin"). The upload command relies on this
                ' leading separator when it appends the name to the folder.
                strFileName(cntr) = strFiles(cntr).Remove(0, strFiles(cntr).LastIndexOf(IO.Path.DirectorySeparatorChar))

                deviceChoice.Items.Add(strFileName(cntr))
            Next cntr
        Catch err As Exception
        End Try


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged


        Dim str As String
        ' Applies the same parsing and 1200 baud open and close as the load handler, this time to
        ' the newly chosen entry.
        str = ComboBox1.SelectedItem
        Dim SplitItems1() As String
        Dim SplitItems2() As String


        Try
            SplitItems1 = str.Split("(")
            SplitItems2 = SplitItems1(1).Split(")")

            portselected = SplitItems2(0)

            prevComIndex = ComboBox1.SelectedIndex

            With Me.SerialPort1
                .PortName = portselected
                .RtsEnable = True
                .DataBits = 8
                .BaudRate = 1200
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .Open()
                .Close()
            End With
        Catch err As Exception

        End Try

    End Sub

    Public Sub ProgramButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramButton.Click

        deviceselected = deviceChoice.SelectedItem
        Dim noBaudRate, noDevice, noPort As Boolean
        Dim progresscount As Integer
        Dim signlessdeviceselected As String = Nothing
        ' Every check runs, so missing inputs can raise several message boxes in turn.
        If String.IsNullOrEmpty(deviceselected) Then
            MsgBox("Please Select a device program to be uploaded from the drop drop list")
            noDevice = True
        End If
        If Not noDevice Then
            ' Turning the leading "\" of "\app.bin" into "/" makes it the joint between the quoted
            ' folder and the file name.
            signlessdeviceselected = deviceselected.Replace("\"c, "/"c)
        End If

        If String.IsNullOrEmpty(portselected) Then
            MsgBox("Please Select a COM Port from the drop down list")
            noPort = True
        End If


        ' Only presence is checked; the baud rate text never enters the command.
        If String.IsNullOrEmpty(baudChoice.Text) Then
            MsgBox("Please select 1200bps for Zero Board")
            noBaudRate = True
        End If

        ' All three flags must be false. Neither combo may have highlighted text in its edit box.
        ' The non-short-circuit And evaluates every operand.
        If String.IsNullOrEmpty(ComboBox1.SelectedText) And String.IsNullOrEmpty(deviceChoice.SelectedText) And noBaudRate <> True And noPort <> True And noDevice <> True Then

            ' For COM3 and "\app.bin" this gives the line "…\tools\1.7.0/bossac.exe" -i -d
            ' --port=COM3 -U true -w -v -b "…\firmwares/app.bin" -R
            Uploadcmd = finalshelluploadcmd1 + portselected + finalshelluploadcmd2 + signlessdeviceselected + finalshelluploadcmd3
            ' Built alongside the upload command but not started by this handler.
            finalshellerasecmd = finalshelluploadcmd1 + portselected + finalshellerasecmd2

            ' Shell returns as soon as cmd starts and does not wait for bossac to finish. "/k" leaves the
            ' console open so its output stays readable. cmd drops the first and the last quote of a line
            ' that starts with one, so the line is quoted once more around the command's own quotes.
            Shell("c:\WINDOWS\system32\cmd.exe /k """ & Uploadcmd & """", AppWinStyle.NormalFocus)

            responseBox.Text = Uploadcmd

            ' progresscount starts at 0, so it becomes 10. With a Maximum of 100 it stays 10, and
            ' the bar is set to 100.
            progresscount = progresscount + 10
            If progresscount > ProgressBar1.Maximum Then

                progresscount = ProgressBar1.Maximum
            End If
            ProgressBar1.Value = progresscount + 90
        End If

    End Sub

    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shows the fwterm form, then closes this one.
        fwterm.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same checks and command as ProgramButton_Click, but with "/c", so the console window closes
    ''' once bossac exits.
    ''' </summary>
    Public Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        deviceselected = deviceChoice.SelectedItem
        Dim noBaudRate, noDevice, noPort As Boolean
        Dim progresscount As Integer
        Dim signlessdeviceselected As String = Nothing
        If String.IsNullOrEmpty(deviceselected) Then
            MsgBox("Please Select a device program to be uploaded from the drop drop list")
            noDevice = True
        End If
        If Not noDevice Then
            signlessdeviceselected = deviceselected.Replace("\"c, "/"c)
        End If

        If String.IsNullOrEmpty(portselected) Then
            MsgBox("Please Select a COM Port from the drop down list")
            noPort = True
        End If


        If String.IsNullOrEmpty(baudChoice.Text) Then
            MsgBox("Please select 1200bps for Zero Board")
            noBaudRate = True
        End If

        If String.IsNullOrEmpty(ComboBox1.SelectedText) And String.IsNullOrEmpty(deviceChoice.SelectedText) And noBaudRate <> True And noPort <> True And noDevice <> True Then

            Uploadcmd = finalshelluploadcmd1 + portselected + finalshelluploadcmd2 + signlessdeviceselected + finalshelluploadcmd3
            finalshellerasecmd = finalshelluploadcmd1 + portselected + finalshellerasecmd2


            Shell("c:\WINDOWS\system32\cmd.exe /c """ & Uploadcmd & """", AppWinStyle.NormalFocus)

            responseBox.Text = Uploadcmd

            progresscount = progresscount + 10
            If progresscount > ProgressBar1.Maximum Then

                progresscount = ProgressBar1.Maximum
            End If
            ProgressBar1.Value = progresscount + 90
            ' Shell has already handed the command to its own cmd process, so restarting the
            ' application here does not wait for the upload.
            Application.Restart()
            Button3.Enabled = False
        End If
    End Sub


    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim SplitItems1() As String
        Dim SplitItems2() As String

        Try


            Dim searcher As New ManagementObjectSearcher( _
                "root\cimv2", "SELECT * FROM Win32_SerialPort")

            For Each item As ManagementObject In searcher.Get()
                ' Only names not already listed are added, so a refresh never duplicates a port.
                ' Ports that have disappeared stay in the list.
                If Not CheckForDupe(item("Name")) Then
                    ComboBox1.Items.Add(item("Name"))
                End If
            Next
            ComboBox1.SelectedIndex = 0
        Catch err As Exception
        End Try

        ' Re-parses whatever entry is now selected and probes it at 1200 baud, as the load handler
        ' does.
        Dim str As String
        str = ComboBox1.SelectedItem

        Try
            SplitItems1 = str.Split("(")
            SplitItems2 = SplitItems1(1).Split(")")

            portselected = SplitItems2(0)


            With Me.SerialPort1
                .PortName = portselected
                .RtsEnable = True
                .DataBits = 8
                .BaudRate = 1200
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .Open()
                .Close()
            End With
        Catch err As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True as soon as an existing item equals sItem exactly, by a linear scan of
    ''' ComboBox1's items.
    ''' </summary>
    Private Function CheckForDupe(ByVal sItem As String) As Boolean
        CheckForDupe = False
        For Idx As Integer = 0 To ComboBox1.Items.Count - 1
            If ComboBox1.Items(Idx) = sItem Then
                CheckForDupe = True
                Exit For
            End If
        Next
    End Function


End Class
