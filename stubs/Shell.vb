' Stand-in for Interaction.Shell, built into the program where the OS is not Windows. On Windows,
' Shell hands the command line to the program as it is, and cmd.exe reads its quotes itself.
' Mono's Shell splits the line by POSIX shell rules first: serialComm's cmd line, quoted around
' quoted paths, then loses where its quotes were. This one hands all that follows the program's
' name to it as one argument, for stubs/cmd to read as cmd.exe does. It returns the process ID.
Module ShellStandIn

    Function Shell(ByVal PathName As String, ByVal Style As AppWinStyle) As Integer
        Dim parts() As String = PathName.Split(New Char() {" "c}, 2)
        Dim argument As String = """" & parts(1).Replace("\", "\\").Replace("""", "\""") & """"
        Using started As Process = Process.Start(New ProcessStartInfo(parts(0), argument) With {.UseShellExecute = False})
            Return started.Id
        End Using
    End Function

End Module
