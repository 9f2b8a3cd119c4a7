' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>The clients: the look-up of one by his number and the list that the client picker shows.</summary>
Module Clientes

    ''' <summary>The client numbered @Id_Cliente ("25", "0025" and "000025" alike) with all his data, Id_Cliente as "000025"; no row when there is none.</summary>
    <Procedimiento("dbo.CLI_SP_TraerDatosxCliente")>
    Function TraerDatosxCliente(p As Parametros) As List(Of DataTable)
        Dim resultado = Datos.Tabla("Clientes").Clone()
        resultado.Columns("Id_Cliente").DataType = GetType(String)
        Dim cliente = Buscar(p.Texto("Id_Cliente"))
        If cliente IsNot Nothing Then
            resultado.ImportRow(cliente)
            resultado.Rows(0)("Id_Cliente") = Clave(cliente)
        End If
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The clients whose name holds @Nombre (any case; empty: all), by name: Id_Cliente ("000025"), Nombre, RFC.</summary>
    <Procedimiento("dbo.CLI_SP_ListaClientes")>
    Function ListaClientes(p As Parametros) As List(Of DataTable)
        Dim filtro = p.Texto("Nombre").Trim()
        Dim resultado As New DataTable()
        For Each columna In {"Id_Cliente", "Nombre", "RFC"}
            resultado.Columns.Add(columna, GetType(String))
        Next
        For Each cliente In Datos.Tabla("Clientes").Select("", "Nombre")
            If CStr(cliente("Nombre")).IndexOf(filtro, StringComparison.OrdinalIgnoreCase) >= 0 Then resultado.Rows.Add(Clave(cliente), cliente("Nombre"), cliente("RFC"))
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The client of that number as text; Nothing when it is not a number or there is none.</summary>
    Function Buscar(numero As String) As DataRow
        Dim id As Integer
        If Not Integer.TryParse(numero.Trim(), id) Then Return Nothing
        Return Datos.Tabla("Clientes").Rows.Cast(Of DataRow)().FirstOrDefault(Function(c) CInt(c("Id_Cliente")) = id)
    End Function

    ''' <summary>The client's number as the screens show it: "000025".</summary>
    Function Clave(cliente As DataRow) As String
        Return CInt(cliente("Id_Cliente")).ToString("000000")
    End Function
End Module
