' Stand-in for Windows' cmd.exe, which this machine lacks. serialComm runs the flashing tool with
' Shell("c:\WINDOWS\system32\cmd.exe /k """ & command & """"), and PREPARE with "/c"; stubs/host
' puts this program on PATH under that name. It reads backslashes in the command line as path
' separators, as Windows does. As cmd.exe does where a line holds more than two quotes, it drops
' the first and the last quote of a command that starts with one. It starts the named program,
' quoted or not, with the rest as its arguments, lets its output through and waits for it. With
' /c it then exits with the program's exit code. With /k the console stays: where standard input
' is a terminal it runs each further line until that ends.
Module cmd

    Function Main(ByVal args() As String) As Integer
        Dim line As String = String.Join(" ", args)
        Dim keep As Boolean = Not line.StartsWith("/c", StringComparison.OrdinalIgnoreCase)
        If line.StartsWith("/") Then line = line.Substring(2).Trim()
        If line.StartsWith("""") Then
            line = line.Substring(1)
            If line.Contains("""") Then line = line.Remove(line.LastIndexOf(""""c), 1)
        End If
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
        Dim line As String = commandLine.Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
        ' The program's name ends at the first space, or at its closing quote where it starts with one.
        Dim nameEnd As Integer = If(line.StartsWith(""""), line.IndexOf(""""c, 1), line.IndexOf(" "c))
        If nameEnd < 0 Then nameEnd = line.Length
        Dim parts() As String = {line.Substring(0, nameEnd).Trim(""""c), line.Substring(Math.Min(nameEnd + 1, line.Length))}
        If parts(0) = "" Then Return 0
        Try
            Dim started As Process = Process.Start(New ProcessStartInfo(parts(0), parts(1)) With {.UseShellExecute = False})
            started.WaitForExit()
            Return started.ExitCode
        Catch err As ComponentModel.Win32Exception
            Console.Error.WriteLine("cmd: cannot run " & parts(0) & ": " & err.Message)
            Return 9009
        End Try
    End Function

End Module
