' Stand-in for the ObtaVio web API: the console entry point.
' Usage: ObtaVioServer.exe PORT [DATA_DIR]
' DATA_DIR holds data.json and the files/ folder; it defaults to the folder of the exe.
Module Program

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 1 OrElse args.Length > 2 _
           OrElse Not Integer.TryParse(args(0), NumberStyles.None, CultureInfo.InvariantCulture, port) _
           OrElse port < 1 OrElse port > 65535 Then
            Console.Error.WriteLine("usage: ObtaVioServer.exe PORT [DATA_DIR]")
            Return 2
        End If

        Dim dataDir As String = If(args.Length > 1, args(1), Nothing)
        Dim server As StubServer
        Try
            server = StubServer.Start(port, dataDir)
        Catch ex As Exception
            Console.Error.WriteLine("cannot start: " & ex.Message)
            Return 1
        End Try

        Console.WriteLine("listening on " & server.BaseUrl)
        Console.Out.Flush()

        ' Serve until the process is killed.
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

End Module
