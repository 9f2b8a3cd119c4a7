' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>The region and zone lists that the screens' filters show.</summary>
Module Regiones
    ''' <summary>Every region: Id_Region, Region.</summary>
    <Procedimiento("dbo.ListaRegiones")>
    Function ListaRegiones(p As Parametros) As List(Of DataTable)
        Dim resultado = Datos.Tabla("Regiones").Copy()
        resultado.DefaultView.Sort = "Id_Region"
        Return New List(Of DataTable) From {resultado.DefaultView.ToTable()}
    End Function

    ''' <summary>The zones of the regions whose keys are in the first column of @Regiones: Id_Zona, Zona.</summary>
    <Procedimiento("dbo.ListaZonas")>
    Function ListaZonas(p As Parametros) As List(Of DataTable)
        Dim regionesPedidas = Claves(p("Regiones"))
        Dim resultado As New DataTable()
        resultado.Columns.Add("Id_Zona", GetType(Integer))
        resultado.Columns.Add("Zona", GetType(String))
        For Each zona In Datos.Tabla("Zonas").Select("", "Id_Zona")
            If regionesPedidas.Contains(CInt(zona("Id_Region"))) Then resultado.Rows.Add(zona("Id_Zona"), zona("Zona"))
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The integer keys in the first column of a table-valued parameter ("01" is 1); none when it was not sent.</summary>
    Function Claves(tabla As Object) As HashSet(Of Integer)
        Dim resultado As New HashSet(Of Integer)
        Dim dt = TryCast(tabla, DataTable)
        If dt Is Nothing Then Return resultado
        For Each fila As DataRow In dt.Rows
            Dim clave As Integer
            If Integer.TryParse(Convert.ToString(fila(0)).Trim(), clave) Then resultado.Add(clave)
        Next
        Return resultado
    End Function

    ''' <summary>The employees of the zones of the regions in the first column of @Regiones: Id_Empleado, Nombre.</summary>
    <Procedimiento("dbo.ListaVendedoresxRegion")>
    Function ListaVendedoresxRegion(p As Parametros) As List(Of DataTable)
        Dim regionesPedidas = Claves(p("Regiones"))
        Dim zonas = Datos.Tabla("Zonas").Rows.Cast(Of DataRow)().Where(Function(z) regionesPedidas.Contains(CInt(z("Id_Region")))).Select(Function(z) CInt(z("Id_Zona"))).ToList()
        Dim resultado As New DataTable()
        resultado.Columns.Add("Id_Empleado", GetType(Integer))
        resultado.Columns.Add("Nombre", GetType(String))
        For Each empleado In Datos.Tabla("Empleados").Select("", "Id_Empleado")
            If zonas.Contains(CInt(empleado("Id_Zona"))) Then resultado.Rows.Add(empleado("Id_Empleado"), empleado("Nombre"))
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The branches of the zones whose keys are in the first column of @Zonas: Id_Sucursal, Sucursal.</summary>
    <Procedimiento("dbo.ListaSucursales")>
    Function ListaSucursales(p As Parametros) As List(Of DataTable)
        Dim zonasPedidas = Claves(p("Zonas"))
        Dim resultado As New DataTable()
        resultado.Columns.Add("Id_Sucursal", GetType(String))
        resultado.Columns.Add("Sucursal", GetType(String))
        For Each sucursal In Datos.Tabla("Sucursales").Select("", "Id_Sucursal")
            If zonasPedidas.Contains(CInt(sucursal("Id_Zona"))) Then resultado.Rows.Add(sucursal("Id_Sucursal"), sucursal("Sucursal"))
        Next
        Return New List(Of DataTable) From {resultado}
    End Function
End Module
