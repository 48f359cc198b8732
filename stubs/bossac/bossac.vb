' Stand-in for the flashing tool bossac 1.7.0 (Arduino's build), which no registry serves.
' serialComm runs it through cmd.exe as "bossac.exe -i -d --port=PORT -U true -w -v -b FILE -R",
' or with -e. With -w it writes FILE's bytes to PORT a page at a time; with -v it reads as many
' bytes back from PORT and says whether they match what it wrote. The board stand-in
' (stubs/board) sends back what it gets, so a write then verifies. It exits non-zero when FILE or
' PORT can't be opened, or the verify fails.
Module bossac

    Const PageSize As Integer = 256

    Function Main(ByVal args() As String) As Integer
        Dim portName As String = Nothing
        Dim fileName As String = Nothing
        Dim write, verify As Boolean
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "-w" : write = True
                Case "-v" : verify = True
                Case "-U" : i += 1
                Case "-i", "-d", "-b", "-R", "-e"
                Case Else
                    If args(i).StartsWith("--port=") Then portName = args(i).Substring(7) Else fileName = args(i)
            End Select
        Next

        Dim data() As Byte = {}
        If write OrElse verify Then
            Try
                data = IO.File.ReadAllBytes(fileName)
            Catch err As Exception
                Console.Error.WriteLine("bossac: cannot open the file " & fileName & ": " & err.Message)
                Return 1
            End Try
        End If
        Dim port As New IO.Ports.SerialPort(portName, 115200)
        port.ReadTimeout = 5000
        Try
            port.Open()
        Catch err As Exception
            Console.Error.WriteLine("bossac: cannot open the port " & portName & ": " & err.Message)
            Return 1
        End Try

        Dim readBack(data.Length - 1) As Byte
        Dim received As Integer = 0
        Try
            For offset As Integer = 0 To data.Length - 1 Step PageSize
                Dim count As Integer = Math.Min(PageSize, data.Length - offset)
                If write Then port.Write(data, offset, count)
                Do While verify AndAlso received < offset + count
                    received += port.Read(readBack, received, offset + count - received)
                Loop
            Next
        Catch err As TimeoutException
        End Try
        port.Close()

        If write Then Console.WriteLine("Wrote " & data.Length & " bytes of " & fileName & " to " & portName)
        If verify Then
            Console.WriteLine("Read " & received & " bytes back from " & portName)
            If Not readBack.SequenceEqual(data) Then
                Console.WriteLine("Verify failed")
                Return 2
            End If
            Console.WriteLine("Verify successful")
        End If
        Return 0
    End Function

End Module
