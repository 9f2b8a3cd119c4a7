' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Listens on 127.0.0.1 and serves each connection on its own background thread.</summary>
Public Class Servidor
    Private ReadOnly _puertoPedido As Integer
    Private ReadOnly _clientes As New List(Of TcpClient)
    Private _escucha As TcpListener

    Public Sub New(Optional puerto As Integer = 1433)
        _puertoPedido = puerto
    End Sub

    ''' <summary>The port actually bound (useful when 0 asked for a free one).</summary>
    Public ReadOnly Property Puerto As Integer

    Public Sub Iniciar()
        Catalogo.Buscar("") ' gathers the procedures now, so a bad one fails at start
        _escucha = New TcpListener(IPAddress.Loopback, _puertoPedido)
        _escucha.Start()
        _Puerto = CType(_escucha.LocalEndpoint, IPEndPoint).Port
        Dim hilo As New Thread(AddressOf Aceptar) With {.IsBackground = True}
        hilo.Start(_escucha)
    End Sub

    Public Sub Detener()
        _escucha?.Stop()
        SyncLock _clientes
            For Each cliente In _clientes
                cliente.Close()
            Next
            _clientes.Clear()
        End SyncLock
    End Sub

    Private Sub Aceptar(escucha As Object)
        Do
            Dim cliente As TcpClient
            Try
                cliente = CType(escucha, TcpListener).AcceptTcpClient()
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
                Return ' stopped
            End Try
            SyncLock _clientes
                _clientes.Add(cliente)
            End SyncLock
            Dim hilo As New Thread(Sub() Atender(cliente)) With {.IsBackground = True}
            hilo.Start()
        Loop
    End Sub

    Private Sub Atender(cliente As TcpClient)
        Try
            cliente.NoDelay = True
            Call New Conexion(cliente.GetStream()).Atender()
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is ThreadAbortException
            ' the client went away, or the server or the process stopped
        Catch ex As Exception
            Console.Error.WriteLine("SQL Server stand-in: " & ex.ToString())
        Finally
            cliente.Close()
            SyncLock _clientes
                _clientes.Remove(cliente)
            End SyncLock
        End Try
    End Sub
End Class
