' Stands in for Microsoft SQL Server: listens on 127.0.0.1 for the program's SqlClient (TDS 7.4) connections
' and serves each one from MariaDB.
' Usage: mono SqlServer.exe <listenPort> <mariadbPort>
Module Program

    Function Main(args As String()) As Integer
        Dim port, mariaPort As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) OrElse Not Integer.TryParse(args(1), mariaPort) Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <listenPort> <mariadbPort>")
            Return 2
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        Try
            listener.Start()
        Catch ex As SocketException
            Console.Error.WriteLine("cannot listen on 127.0.0.1:" & port & ": " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("listening on 127.0.0.1:" & port & ", forwarding to MariaDB at 127.0.0.1:" & mariaPort)
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim s As New Session(client, mariaPort)
            Dim t As New Threading.Thread(AddressOf s.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

End Module
