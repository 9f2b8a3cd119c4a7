' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Runs the stand-in: port from the first argument (default 1433), then waits forever.</summary>
Module Programa
    Sub Main(args As String())
        Dim puerto = If(args.Length > 0, Integer.Parse(args(0), CultureInfo.InvariantCulture), 1433)
        Dim servidor As New Servidor(puerto)
        servidor.Iniciar()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & servidor.Puerto)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
