' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>One client connection: reads TDS messages (reassembling packets) and answers them.</summary>
Friend Class Conexion
    Private Shared ReadOnly Candado As New Object() ' procedures run one at a time over the shared data
    Private Shared ReadOnly RespuestasPreLogin As New Dictionary(Of Byte, Byte()) From {
        {0, New Byte() {15, 0, 7, &HD0, 0, 0}}, ' version 15.0.2000
        {1, New Byte() {2}},                    ' encryption not supported
        {2, New Byte() {0}},                    ' the instance matches
        {3, New Byte() {}},                     ' thread id
        {4, New Byte() {0}}}                    ' no MARS
    Private ReadOnly _red As Stream
    Private _tamPaquete As Integer = 4096
    Private _numPaquete As Integer

    Public Sub New(red As Stream)
        _red = red
    End Sub

    Public Sub Atender()
        Dim tipo As Byte
        Dim mensaje = LeerMensaje(tipo)
        Do While mensaje IsNot Nothing
            Select Case tipo
                Case 18 : Enviar(PreLogin(mensaje))
                Case 16 : Login(mensaje)
                Case 3 : Enviar(Rpc(mensaje))
                Case 6 : Enviar(Fin(&H20)) ' attention: acknowledged, nothing is running
                Case Else : Enviar(Fin(0)) ' SQL batch and the rest: nothing is done
            End Select
            mensaje = LeerMensaje(tipo)
        Loop
    End Sub

    ''' <summary>Reads packets up to the one with the end-of-message bit; Nothing when the client closed.</summary>
    Private Function LeerMensaje(ByRef tipo As Byte) As Byte()
        Dim mensaje As New MemoryStream()
        Dim cabecera(7) As Byte
        Do
            If Not LeerExacto(cabecera) Then Return Nothing
            tipo = cabecera(0)
            Dim datos(CInt(cabecera(2)) * 256 + cabecera(3) - 9) As Byte
            If Not LeerExacto(datos) Then Return Nothing
            mensaje.Write(datos, 0, datos.Length)
        Loop While (cabecera(1) And 1) = 0
        Return mensaje.ToArray()
    End Function

    Private Function LeerExacto(destino As Byte()) As Boolean
        Dim leidos = 0
        Do While leidos < destino.Length
            Dim n = _red.Read(destino, leidos, destino.Length - leidos)
            If n <= 0 Then Return False
            leidos += n
        Loop
        Return True
    End Function

    ''' <summary>Sends a tabular response split into packets of the agreed size.</summary>
    Private Sub Enviar(datos As Byte())
        Dim inicio = 0
        Do
            Dim n = Math.Min(_tamPaquete - 8, datos.Length - inicio)
            Dim paquete(n + 7) As Byte
            paquete(0) = 4
            paquete(1) = If(inicio + n >= datos.Length, 1, 0)
            paquete(2) = CByte((n + 8) >> 8)
            paquete(3) = CByte((n + 8) And &HFF)
            _numPaquete = (_numPaquete + 1) Mod 256
            paquete(6) = CByte(_numPaquete)
            Array.Copy(datos, inicio, paquete, 8, n)
            _red.Write(paquete, 0, paquete.Length)
            inicio += n
        Loop While inicio < datos.Length
        _red.Flush()
    End Sub

    Private Shared Function Fin(estado As Integer) As Byte()
        Dim s As New Salida()
        s.Done(&HFD, estado, 0)
        Return s.Bytes()
    End Function

    ''' <summary>Answers each option the client lists (token, offset, length ... &amp;HFF) that has an answer.</summary>
    Private Shared Function PreLogin(pedido As Byte()) As Byte()
        Dim opciones As New List(Of Byte)
        For i = 0 To pedido.Length - 1 Step 5
            If pedido(i) = &HFF Then Exit For
            If RespuestasPreLogin.ContainsKey(pedido(i)) Then opciones.Add(pedido(i))
        Next
        Dim s As New Salida()
        Dim posicion = opciones.Count * 5 + 1
        For Each opcion In opciones
            Dim largo = RespuestasPreLogin(opcion).Length
            s.Write(New Byte() {opcion, CByte(posicion >> 8), CByte(posicion And &HFF), 0, CByte(largo)})
            posicion += largo
        Next
        s.Write(CByte(&HFF))
        For Each opcion In opciones
            s.Write(RespuestasPreLogin(opcion))
        Next
        Return s.Bytes()
    End Function

    ''' <summary>Any user and password: database, language, collation and packet size, then LOGINACK.</summary>
    Private Sub Login(pedido As Byte())
        Dim tamPedido = BitConverter.ToInt32(pedido, 8)
        Dim tamano = If(tamPedido < 512 OrElse tamPedido > 32767, 4096, tamPedido)
        Dim baseDatos = Encoding.Unicode.GetString(pedido, BitConverter.ToUInt16(pedido, 68), BitConverter.ToUInt16(pedido, 70) * 2)
        Dim s As New Salida()
        s.CambioEntorno(1, If(baseDatos = "", "master", baseDatos), "master")
        s.CambioEntorno(2, "us_english", "")
        s.ConLargo(&HE3, Sub(c)
                             c.Write(CByte(7)) : c.Write(CByte(5)) : c.Write(Salida.Colacion) : c.Write(CByte(0))
                         End Sub)
        s.CambioEntorno(4, tamano.ToString(CultureInfo.InvariantCulture), "4096")
        s.ConLargo(&HAD, Sub(c)
                             c.Write(CByte(1)) : c.Write(New Byte() {&H74, 0, 0, 4}) ' TDS 7.4
                             c.BVarChar("SQL Server stand-in") : c.Write(New Byte() {15, 0, 7, &HD0})
                         End Sub)
        s.Done(&HFD, 0, 0)
        Enviar(s.Bytes())
        _tamPaquete = tamano
    End Sub

    ''' <summary>Runs the named procedure; its result sets, or an error the client raises as SqlException.</summary>
    Private Shared Function Rpc(pedido As Byte()) As Byte()
        Dim nombre = ""
        Dim s As New Salida()
        Try
            Dim p As New Parametros()
            nombre = New Entrada(pedido).LeerRpc(p)
            Dim metodo = Catalogo.Buscar(nombre)
            If metodo Is Nothing Then
                s.ErrorTds(2812, "Could not find stored procedure '" & nombre & "'.", nombre)
                s.Done(&HFE, 2, 0)
                Return s.Bytes()
            End If
            SyncLock Candado
                For Each resultado As DataTable In CType(metodo.Invoke(Nothing, {p}), List(Of DataTable))
                    s.Tabla(resultado)
                Next
            End SyncLock
            s.Write(CByte(&H79)) : s.Write(0) ' RETURNSTATUS 0
            s.Done(&HFE, 0, 0)
        Catch ex As Exception
            Dim causa = If(TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
            s = New Salida()
            s.ErrorTds(50000, causa.Message, nombre)
            s.Done(&HFE, 2, 0)
        End Try
        Return s.Bytes()
    End Function
End Class
