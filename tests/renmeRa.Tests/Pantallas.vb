Imports System.Reflection

''' <summary>
''' What the screen tests share: the SQL Server stand-in, started once on a free port with the
''' program pointed at it, and the answers to the message boxes that a click shows.
''' </summary>
Public Module Pantallas

    Private _servidor As SqlServerStandIn.Servidor

    Public Sub ConServidor()
        If _servidor IsNot Nothing Then Return
        _servidor = New SqlServerStandIn.Servidor(0)
        _servidor.Iniciar()
        renmeRa.Conexiones.CadenaConexion = "Data Source=127.0.0.1," & _servidor.Puerto & ";Initial Catalog=renmeRa;User ID=pruebas;Password=pruebas;"
    End Sub

    ''' <summary>The control of that name on the form, for those the designer declares Private.</summary>
    Public Function Buscar(Of T As Control)(frm As Form, nombre As String) As T
        Return CType(frm.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>
    ''' Runs accion; each message box it shows is answered with the button boton. Returns their texts.
    ''' </summary>
    Public Function Mensajes(accion As Action, Optional boton As String = "OK") As List(Of String)
        Dim textos As New List(Of String)
        Dim texto = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each caja In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        textos.Add(CStr(texto.GetValue(caja)))
                        caja.Controls.OfType(Of Button).First(Function(b) b.Text = boton).PerformClick()
                    Next
                End Sub
            reloj.Start()
            accion()
        End Using
        Return textos
    End Function

    ''' <summary>Runs accion; each form of type T that it shows (a dialog too) is closed. Returns how many were shown.</summary>
    Public Function Dialogos(Of T As Form)(accion As Action) As Integer
        Dim vistos As New HashSet(Of Form)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each dialogo In Application.OpenForms.OfType(Of T)().Where(Function(f) f.Visible AndAlso vistos.Add(f)).ToList()
                        dialogo.Close()
                    Next
                End Sub
            reloj.Start()
            accion()
        End Using
        Return vistos.Count
    End Function

    ''' <summary>
    ''' Runs accion; the first form of type T that it shows (a dialog too) is handed to enDialogo and then closed.
    ''' A failure inside enDialogo is raised once accion returns.
    ''' </summary>
    Public Sub ConDialogo(Of T As Form)(accion As Action, enDialogo As Action(Of T))
        Dim fallo As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    Dim dialogo = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                    If dialogo Is Nothing Then Return
                    reloj.Stop()
                    Try
                        enDialogo(dialogo)
                    Catch ex As Exception
                        fallo = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                    End Try
                    dialogo.Close()
                End Sub
            reloj.Start()
            accion()
        End Using
        fallo?.Throw()
    End Sub

    ''' <summary>Runs accion on connections that aren't pooled; returns how many of those that it opened are still open at the stand-in.</summary>
    Public Function ConexionesQueDeja(accion As Action) As Integer
        Dim clientes = CType(GetType(SqlServerStandIn.Servidor).GetField("_clientes", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_servidor), List(Of Net.Sockets.TcpClient))
        Dim antes As List(Of Net.Sockets.TcpClient)
        SyncLock clientes
            antes = clientes.ToList()
        End SyncLock
        ConCadena(renmeRa.Conexiones.CadenaConexion & "Pooling=false;", accion)
        Dim abiertas = 0
        For intento = 1 To 40
            SyncLock clientes
                abiertas = clientes.Except(antes).Count()
            End SyncLock
            If abiertas = 0 Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return abiertas
    End Function

    ''' <summary>
    ''' Clicks the button with the database out of reach (nothing listens on the port): the error comes up, and the
    ''' button is enabled again with no loading window left open.
    ''' </summary>
    Public Sub ClicSinServidor(boton As Button)
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto = CType(libre.LocalEndpoint, Net.IPEndPoint).Port
        libre.Stop()
        Dim cadena = renmeRa.Conexiones.CadenaConexion.Replace("," & _servidor.Puerto & ";", "," & puerto & ";") & "Connect Timeout=2;"
        Assert.IsType(Of SqlClient.SqlException)(Record.Exception(Sub() ConCadena(cadena, AddressOf boton.PerformClick)))
        Assert.True(boton.Enabled)
        Assert.Empty(Application.OpenForms.OfType(Of renmeRa.frm_modalCargando)())
    End Sub

    Private Sub ConCadena(cadena As String, accion As Action)
        Dim anterior = renmeRa.Conexiones.CadenaConexion
        renmeRa.Conexiones.CadenaConexion = cadena
        Try
            accion()
        Finally
            renmeRa.Conexiones.CadenaConexion = anterior
        End Try
    End Sub

    ''' <summary>The values of the grid's column of that name, row by row.</summary>
    Public Function Columna(grid As DataGridView, nombre As String) As List(Of Object)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(nombre).Value).ToList()
    End Function

    Public Function Suma(grid As DataGridView, nombre As String) As Double
        Return Columna(grid, nombre).Sum(Function(v) CDbl(v))
    End Function

    ''' <summary>Raises the grid's cell event (CellClick, CellDoubleClick, CellContentClick) on that cell, as the mouse does.</summary>
    Public Sub EventoCelda(grid As DataGridView, evento As String, columna As Integer, fila As Integer)
        GetType(DataGridView).GetMethod("On" & evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(columna, fila)})
    End Sub

End Module
