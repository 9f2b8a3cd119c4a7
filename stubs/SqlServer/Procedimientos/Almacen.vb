' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Warehouse vs accounting and warehouse receipts (FrmCompulsaAlmvsConta, FrmEntradasAlmacen), and their lists.</summary>
Module Almacen

    ''' <summary>Per family of the branch's month: warehouse balances (receipts from EntradasAlmacen), ledger balances and their difference.</summary>
    <Procedimiento("dbo.SP_COMPULSA_ALM_CONTA_A")>
    Function CompulsaAlmacenConta(p As Parametros) As List(Of DataTable)
        Dim saldos = Datos.Tabla("SaldosFamilias").Rows.Cast(Of DataRow)().Where(
            Function(s) CStr(s("Id_Empresa")) = p.Texto("Id_Empresa") AndAlso DeLaSucursal(s, p) AndAlso
                        CInt(s("Ejercicio")) = p.Entero("Ejercicio") AndAlso CInt(s("Mes")) = p.Entero("Mes")).ToList()
        Dim recibos = Entradas(p).Rows.Cast(Of DataRow)().ToList()
        Dim resultado As New DataTable()
        For Each columna In {"DIVISION", "DEPTO", "FAMILIA", "DESCRIPCION"}
            resultado.Columns.Add(columna, GetType(String))
        Next
        For Each columna In {"SALDO_INI_ALMACEN", "SALDO_FIN_ALMACEN", "TOTAL_ENTRADAS", "TOTAL_SALIDAS", "SALDO_INI_CONTA", "DEBE", "HABER", "SALDO_FIN_CONTA", "DIFERENCIA"}
            resultado.Columns.Add(columna, GetType(Decimal))
        Next
        For Each familia In Familias("", "")
            Dim clave = CStr(familia("FAMILIA"))
            Dim suyos = saldos.Where(Function(s) CStr(s("Familia")) = clave).ToList()
            Dim susEntradas = recibos.Where(Function(e) CStr(e("FAMILIA")) = clave).ToList()
            If suyos.Count = 0 AndAlso susEntradas.Count = 0 Then Continue For
            Dim suma = Function(columna As String) suyos.Sum(Function(s) CDec(s(columna)))
            Dim totalEntradas = susEntradas.Sum(Function(e) CDec(e("TOTAL")))
            Dim finAlmacen = suma("SaldoIniAlmacen") + totalEntradas - suma("Salidas")
            Dim finConta = suma("SaldoIniConta") + suma("Debe") - suma("Haber")
            resultado.Rows.Add(familia("DIVISION"), familia("DEPTO"), clave, familia("DESCRIPCION"),
                               suma("SaldoIniAlmacen"), finAlmacen, totalEntradas, suma("Salidas"),
                               suma("SaldoIniConta"), suma("Debe"), suma("Haber"), finConta, finAlmacen - finConta)
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The receipts of the branch's month, filtered by division, department and family (empty or TODAS: all).</summary>
    <Procedimiento("dbo.ALM_SP_Entradas")>
    Function EntradasAlmacen(p As Parametros) As List(Of DataTable)
        Dim resultado = Entradas(p)
        resultado.Columns.Remove("FAMILIA")
        Return New List(Of DataTable) From {resultado}
    End Function

    <Procedimiento("dbo.CAT_SP_Sucursales")>
    Function Sucursales(p As Parametros) As List(Of DataTable)
        Return Lista(Datos.Tabla("Sucursales").Rows.Cast(Of DataRow)().Where(
            Function(s) (p.Texto("Id_Empresa") = "" OrElse CStr(s("Id_Empresa")) = p.Texto("Id_Empresa")) AndAlso
                        (p.Texto("Tipo") = "" OrElse CStr(s("Tipo")) = p.Texto("Tipo"))), "Id_Sucursal", "Sucursal")
    End Function

    <Procedimiento("dbo.ALM_SP_Divisiones")>
    Function Divisiones(p As Parametros) As List(Of DataTable)
        Return Lista(Datos.Tabla("Divisiones").Rows.Cast(Of DataRow)(), "Division", "Descripcion")
    End Function

    <Procedimiento("dbo.ALM_SP_Departamentos")>
    Function Departamentos(p As Parametros) As List(Of DataTable)
        Return Lista(Datos.Tabla("Departamentos").Rows.Cast(Of DataRow)().Where(
            Function(d) Todas(p.Texto("Division")) OrElse CStr(d("Division")) = p.Texto("Division")), "Depto", "Descripcion")
    End Function

    <Procedimiento("dbo.ALM_SP_Familias")>
    Function ListaFamilias(p As Parametros) As List(Of DataTable)
        Return Lista(Familias(p.Texto("Division"), p.Texto("Depto")), "FAMILIA", "DESCRIPCION")
    End Function

    ''' <summary>Families with their department and division, of that division and department (empty or TODAS: all).</summary>
    Private Function Familias(division As String, depto As String) As IEnumerable(Of DataRow)
        Dim tabla As New DataTable()
        For Each columna In {"DIVISION", "DEPTO", "FAMILIA", "DESCRIPCION"}
            tabla.Columns.Add(columna, GetType(String))
        Next
        Dim deptos = Datos.Tabla("Departamentos").Rows.Cast(Of DataRow)().ToDictionary(Function(d) CStr(d("Depto")), Function(d) CStr(d("Division")))
        For Each f As DataRow In Datos.Tabla("Familias").Rows
            Dim suDepto = CStr(f("Depto"))
            If (Todas(division) OrElse deptos(suDepto) = division) AndAlso (Todas(depto) OrElse suDepto = depto) Then
                tabla.Rows.Add(deptos(suDepto), suDepto, f("Familia"), f("Descripcion"))
            End If
        Next
        Return tabla.Rows.Cast(Of DataRow)().OrderBy(Function(f) CStr(f("DIVISION"))).ThenBy(Function(f) CStr(f("DEPTO"))).ThenBy(Function(f) CStr(f("FAMILIA"))).ToList()
    End Function

    ''' <summary>The receipts of @Id_Empresa, @Id_Sucursal, @Ejercicio and @Mes with the article's name and family, filtered by @Division, @Depto and @Familia.</summary>
    Private Function Entradas(p As Parametros) As DataTable
        Dim claves = Familias(p.Texto("Division"), p.Texto("Depto")).Where(
            Function(f) Todas(p.Texto("Familia")) OrElse CStr(f("FAMILIA")) = p.Texto("Familia")).Select(Function(f) CStr(f("FAMILIA"))).ToList()
        Dim articulos = Datos.Tabla("Articulos").Rows.Cast(Of DataRow)().ToDictionary(Function(a) CStr(a("Articulo")))
        Dim tabla As New DataTable()
        tabla.Columns.Add("FECHA", GetType(DateTime))
        For Each columna In {"TIPO", "FOLIO", "CONCEPTO", "TIPO_REFERENCIA", "NUM_REFERENCIA", "ARTICULO", "NOMBRE"}
            tabla.Columns.Add(columna, GetType(String))
        Next
        For Each columna In {"ENTRADA", "COSTONETO", "TOTAL"}
            tabla.Columns.Add(columna, GetType(Decimal))
        Next
        tabla.Columns.Add("FAMILIA", GetType(String))
        For Each e In Datos.Tabla("EntradasAlmacen").Rows.Cast(Of DataRow)().OrderBy(Function(r) CDate(r("Fecha"))).ThenBy(Function(r) CStr(r("Folio")))
            Dim articulo = articulos(CStr(e("Articulo")))
            Dim fecha = CDate(e("Fecha"))
            If CStr(e("Id_Empresa")) = p.Texto("Id_Empresa") AndAlso DeLaSucursal(e, p) AndAlso fecha.Year = p.Entero("Ejercicio") AndAlso
               fecha.Month = p.Entero("Mes") AndAlso claves.Contains(CStr(articulo("Familia"))) Then
                tabla.Rows.Add(fecha, e("Tipo"), e("Folio"), e("Concepto"), e("Tipo_Referencia"), e("Num_Referencia"), e("Articulo"),
                               articulo("Nombre"), e("Cantidad"), e("CostoNeto"), CDec(e("Cantidad")) * CDec(e("CostoNeto")), articulo("Familia"))
            End If
        Next
        Return tabla
    End Function

    ''' <summary>@Id_Sucursal is the branch as the combo shows it, "NN NAME": its key is the first word; empty or TODAS takes all.</summary>
    Private Function DeLaSucursal(fila As DataRow, p As Parametros) As Boolean
        Dim sucursal = p.Texto("Id_Sucursal").Trim().Split(" "c)(0)
        Return Todas(sucursal) OrElse CStr(fila("Id_Sucursal")) = sucursal
    End Function

    Private Function Todas(valor As String) As Boolean
        Return {"", "TODAS", "TODOS"}.Contains(valor.Trim().ToUpperInvariant())
    End Function

    ''' <summary>A list as Clave and Descripcion.</summary>
    Private Function Lista(filas As IEnumerable(Of DataRow), clave As String, descripcion As String) As List(Of DataTable)
        Dim tabla As New DataTable()
        tabla.Columns.Add("Clave", GetType(String))
        tabla.Columns.Add("Descripcion", GetType(String))
        For Each fila In filas
            tabla.Rows.Add(fila(clave), fila(descripcion))
        Next
        Return New List(Of DataTable) From {tabla}
    End Function

End Module
