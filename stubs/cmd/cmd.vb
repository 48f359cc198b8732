' Stand-in for Windows' cmd.exe, which this machine lacks. serialComm runs the flashing tool with
' Shell("c:\WINDOWS\system32\cmd.exe /k " & command), and PREPARE with "/c"; stubs/host puts this
' program on PATH under that name. It reads backslashes in the command line as path separators,
' as Windows does, starts the named program with the rest as its arguments, lets its output
' through and waits for it. With /c it then exits with the program's exit code. With /k the
' console stays: where standard input is a terminal it runs each further line until that ends.
Module cmd

    Function Main(ByVal args() As String) As Integer
        Dim line As String = String.Join(" ", args)
        Dim keep As Boolean = Not line.StartsWith("/c", StringComparison.OrdinalIgnoreCase)
        If line.StartsWith("/") Then line = line.Substring(2)
        Dim exitCode As Integer = Run(line)
        If keep AndAlso Not Console.IsInputRedirected Then
            line = Console.ReadLine()
            Do Until line Is Nothing
                exitCode = Run(line)
                line = Console.ReadLine()
            Loop
        End If
        Return exitCode
    End Function

    Function Run(ByVal commandLine As String) As Integer
        Dim parts() As String = commandLine.Trim().Replace("\"c, IO.Path.DirectorySeparatorChar).Split(New Char() {" "c}, 2)
        If parts(0) = "" Then Return 0
        Try
            Dim started As Process = Process.Start(New ProcessStartInfo(parts(0), If(parts.Length > 1, parts(1), "")) With {.UseShellExecute = False})
            started.WaitForExit()
            Return started.ExitCode
        Catch err As ComponentModel.Win32Exception
            Console.Error.WriteLine("cmd: cannot run " & parts(0) & ": " & err.Message)
            Return 9009
        End Try
    End Function

End Module
