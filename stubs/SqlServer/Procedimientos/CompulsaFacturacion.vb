' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>
''' Daily invoicing vs accounting (frmCompulsaFactDiariaDet): the invoice lines of the daily sales against their sale
''' (PolizasVenta) and warehouse (PolizasAlmacen) ledger entries, one of each per line (Movimiento, Articulo).
''' </summary>
Module CompulsaFacturacion

    ''' <summary>
    ''' Per branch and ledger account, by branch and account: Debe and Haber that the invoice lines of the filters give
    ''' (sale: credit of the amount before VAT; warehouse: credit of the cost; a cancelled line debits both back) under the
    ''' accounts of their entries; DebeP and HaberP of the ledger entries of that branch and dates whose lines are of the
    ''' client and currency; dif_Debe and dif_Haber, the invoices' less the ledger's. @DetPorSucursal 0 gives all the
    ''' branches as one row per account under the branch sent ("0": all).
    ''' </summary>
    <Procedimiento("dbo.CONTA_SP_COMPULSA_CTAS_CLI_DET")>
    Function CompulsaCuentas(p As Parametros) As List(Of DataTable)
        Dim sucursal = ClaveSucursal(p), porSucursal = p.Entero("DetPorSucursal") = 1
        Dim cuentas As New SortedDictionary(Of String, Decimal())(StringComparer.Ordinal)
        Dim suma = Sub(suc As Object, cuenta As Object, i As Integer, debe As Object, haber As Object)
                       Dim clave = If(porSucursal, CStr(suc), sucursal) & vbTab & CStr(cuenta)
                       If Not cuentas.ContainsKey(clave) Then cuentas(clave) = New Decimal(3) {}
                       cuentas(clave)(i) += CDec(debe)
                       cuentas(clave)(i + 1) += CDec(haber)
                   End Sub
        For Each f As DataRow In Facturas(p).Rows
            Dim linea = LineaDe(f("Movimiento"), f("Articulo"))
            Dim cancelada = CStr(f("Estatus")) = "CANCELADA"
            suma(linea("Id_Sucursal"), Cuenta(Asiento("PolizasVenta", linea)), 0, If(cancelada, f("Importe_Sin_Iva"), 0D), f("Importe_Sin_Iva"))
            suma(linea("Id_Sucursal"), Cuenta(Asiento("PolizasAlmacen", linea)), 0, f("Importe_Costo_Canc"), f("Importe_Costo"))
        Next
        Dim cliente As Integer
        Integer.TryParse(p.Texto("Id_Cliente").Trim(), cliente)
        Dim moneda = p.Texto("Moneda").Trim()
        Dim desde = VentasDiarias.Fecha(p.Texto("FechaIni")), hasta = VentasDiarias.Fecha(p.Texto("FechaFin"))
        For Each libro In {"PolizasVenta", "PolizasAlmacen"}
            For Each a As DataRow In Datos.Tabla(libro).Rows
                Dim linea = LineaDe(a("Movimiento"), a("Articulo"))
                If (sucursal = "0" OrElse CStr(a("Id_Sucursal")) = sucursal) AndAlso CDate(a("Fecha")) >= desde AndAlso CDate(a("Fecha")) <= hasta AndAlso
                   (cliente = 0 OrElse CInt(linea("Id_Cliente")) = cliente) AndAlso (moneda = "" OrElse CStr(linea("Moneda")) = moneda) Then
                    suma(a("Id_Sucursal"), a("Id_CuentaCtb"), 2, a("Debe"), a("Haber"))
                End If
            Next
        Next
        Dim resultado As New DataTable()
        resultado.Columns.Add("Id_Sucursal", GetType(String))
        resultado.Columns.Add("Id_CuentaCtb", GetType(String))
        For Each columna In {"Debe", "Haber", "DebeP", "HaberP", "dif_Debe", "dif_Haber"}
            resultado.Columns.Add(columna, GetType(Decimal))
        Next
        For Each c In cuentas
            Dim v = c.Value
            resultado.Rows.Add(c.Key.Split(vbTab(0))(0), c.Key.Split(vbTab(0))(1), v(0), v(1), v(2), v(3), v(0) - v(2), v(1) - v(3))
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>
    ''' The invoice lines of the filters as CLI_SP_RPT_VENTAS_DIARIAS_DET gives them (Movimiento_Fact, Capo and
    ''' Cancelacion_Factura are its Movimiento, Capacidad_Op and Fecha_Cancelacion), each with its sale entry (PolizaVta,
    ''' SerieVta, NumeroVta, Id_CuentaCtbPV, DebePolizaPV, HaberPolizaPV) and warehouse entry (PolizaAlmacen, ... , HaberPolizaPA);
    ''' "" and 0 where a line has none.
    ''' </summary>
    <Procedimiento("dbo.CONTA_SP_COMPULSA_CTAS_CLI_DET_1")>
    Function CompulsaLineas(p As Parametros) As List(Of DataTable)
        Dim resultado = Facturas(p)
        resultado.Columns("Movimiento").ColumnName = "Movimiento_Fact"
        resultado.Columns("Capacidad_Op").ColumnName = "Capo"
        resultado.Columns("Fecha_Cancelacion").ColumnName = "Cancelacion_Factura"
        Dim polizas = {({"PolizasVenta", "PolizaVta", "SerieVta", "NumeroVta", "Id_CuentaCtbPV", "DebePolizaPV", "HaberPolizaPV"}),
                       ({"PolizasAlmacen", "PolizaAlmacen", "SerieAlmacen", "NumeroAlmacen", "Id_CuentaCtbPA", "DebePolizaPA", "HaberPolizaPA"})}
        Dim campos = {"Poliza", "Serie", "Numero", "Id_CuentaCtb", "Debe", "Haber"}
        For Each poliza In polizas
            For i = 1 To 6
                resultado.Columns.Add(poliza(i), If(i > 4, GetType(Decimal), GetType(String))).DefaultValue = If(i > 4, CObj(0D), "")
            Next
        Next
        For Each f As DataRow In resultado.Rows
            Dim linea = LineaDe(f("Movimiento_Fact"), f("Articulo"))
            For Each poliza In polizas
                Dim a = Asiento(poliza(0), linea)
                If a Is Nothing Then Continue For
                For i = 1 To 6
                    f(poliza(i)) = a(campos(i - 1))
                Next
            Next
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The key of @Id_Sucursal ("NN NAME" as the combo shows it: its first word); "0" when it is "0", empty or TODAS/TODOS.</summary>
    Private Function ClaveSucursal(p As Parametros) As String
        Dim clave = p.Texto("Id_Sucursal").Trim().Split(" "c)(0)
        Return If(clave = "" OrElse clave = "TODAS" OrElse clave = "TODOS", "0", clave)
    End Function

    ''' <summary>The daily sales' lines of the branch, client, currency and dates of the call.</summary>
    Private Function Facturas(p As Parametros) As DataTable
        Dim filtro As New Parametros()
        For Each nombre In {"Id_Cliente", "Moneda", "FechaIni", "FechaFin"}
            filtro(nombre) = p(nombre)
        Next
        If ClaveSucursal(p) <> "0" Then
            Dim sucursales As New DataTable()
            sucursales.Columns.Add("Columna1", GetType(String))
            sucursales.Rows.Add(ClaveSucursal(p))
            filtro("Sucursales") = sucursales
        End If
        Return VentasDiarias.VentasDiariasDet(filtro)(0)
    End Function

    Private Function LineaDe(movimiento As Object, articulo As Object) As DataRow
        Return Datos.Tabla("FacturasDetalle").Rows.Cast(Of DataRow)().First(Function(l) CStr(l("Movimiento")) = CStr(movimiento) AndAlso CStr(l("Articulo")) = CStr(articulo))
    End Function

    ''' <summary>The entry of the invoice line in the ledger table; Nothing when it has none.</summary>
    Private Function Asiento(tabla As String, linea As DataRow) As DataRow
        Return Datos.Tabla(tabla).Rows.Cast(Of DataRow)().FirstOrDefault(Function(a) CStr(a("Movimiento")) = CStr(linea("Movimiento")) AndAlso CStr(a("Articulo")) = CStr(linea("Articulo")))
    End Function

    Private Function Cuenta(asiento As DataRow) As Object
        Return If(asiento Is Nothing, "", asiento("Id_CuentaCtb"))
    End Function
End Module
