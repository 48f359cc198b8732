<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the board stand-in, a Desktop folder with firmware, message boxes and
''' waits. The tests run under stubs/host, as the README says.
''' </summary>
Module TestSupport

    Public ReadOnly Firmware() As Byte = Enumerable.Range(0, 1000).Select(Function(i) CByte(i Mod 251)).ToArray()

    ' Makes a Desktop folder whose Firmware_Loader holds the firmware files and
    ' tools/1.7.0/bossac.exe, and points Mono's Desktop at it. Its path holds a space, as a
    ' Desktop under a user's full name does.
    Function NewDesktop(ByVal ParamArray firmwareNames() As String) As String
        Dim desktop As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & " Desktop")
        Dim firmwares As String = Path.Combine(desktop, "Firmware_Loader", "firmwares")
        Dim tools As String = Path.Combine(desktop, "Firmware_Loader", "tools", "1.7.0")
        Directory.CreateDirectory(firmwares)
        Directory.CreateDirectory(tools)
        For Each name As String In firmwareNames
            File.WriteAllBytes(Path.Combine(firmwares, name), Firmware)
        Next
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bossac.exe"), Path.Combine(tools, "bossac.exe"))
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", desktop)
        Return desktop
    End Function

    ' Runs the action and returns the texts of the message boxes it shows, closing each one.
    Function MessagesShownBy(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                            texts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return texts
    End Function

    Function WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If clock.Elapsed.TotalSeconds > seconds Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    ' The ids of the processes whose command line holds the text.
    Function ProcessesWith(ByVal text As String) As List(Of Integer)
        Dim ids As New List(Of Integer)
        For Each folder As String In Directory.GetDirectories("/proc")
            Try
                If File.ReadAllText(Path.Combine(folder, "cmdline")).Contains(text) Then ids.Add(CInt(Path.GetFileName(folder)))
            Catch err As Exception
            End Try
        Next
        Return ids
    End Function

    Function Run(ByVal program As String, ByVal arguments As String) As String
        Using started As Process = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = started.StandardOutput.ReadToEnd()
            started.WaitForExit()
            Return output.Trim()
        End Using
    End Function

End Module

''' <summary>stubs/board at a link, stopped when disposed.</summary>
Class Board
    Implements IDisposable

    Private ReadOnly running As Process

    ' Given a copy file, the board also writes what it receives there.
    Public Sub New(ByVal link As String, Optional ByVal copy As String = "")
        Dim stubs As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(stubs, "stubs", "board"))
            stubs = Path.GetDirectoryName(stubs.TrimEnd("/"c))
        Loop
        running = Process.Start(Path.Combine(stubs, "stubs", "board"), link & " " & copy)
        WaitFor(Function() File.Exists(link), 10)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("kill", running.Id.ToString())
        running.WaitForExit(10000)
    End Sub

End Class
