' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Agents' sales, collections and commissions by month (frmComisiones_VentasAgente).</summary>
Module ComisionesVentasAgente
    Private ReadOnly TiposCuenta As String() = {"PROPIA", "CAPTADA", "ASIGNADA"}

    ''' <summary>
    ''' Per employee of @Empleados with invoices or payments in @Ejercicio/@Mes: sales (invoices of the month) and
    ''' collections (payments of the month) in total and per account type, and the commission, the account
    ''' type's rate on the amount collected.
    ''' </summary>
    <Procedimiento("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral")>
    Function VtasPorAgenteGral(p As Parametros) As List(Of DataTable)
        Dim empleados = Regiones.Claves(p("Empleados"))
        Dim ejercicio = p.Entero("Ejercicio"), mes = p.Entero("Mes")
        Dim tasas = Datos.Tabla("ComisionesTasas").Rows.Cast(Of DataRow)().ToDictionary(Function(t) CStr(t("TipoCuenta")), Function(t) CDec(t("Tasa")))
        Dim ventas = Facturas().Where(Function(f) DelMes(f("Fecha"), ejercicio, mes)).ToList()
        Dim cobros = Pagos().Where(Function(c) DelMes(c("Fecha"), ejercicio, mes)).ToList()

        Dim resultado As New DataTable()
        resultado.Columns.Add("Id_Empleado", GetType(Integer))
        resultado.Columns.Add("Nombre", GetType(String))
        resultado.Columns.Add("Clasificacion", GetType(String))
        For Each sufijo In {"Total", "CtaPropia", "CtaCaptada", "CtaAsignada"}
            For Each medida In {"ImporteVta", "VolumenLtsVta", "ImporteCob", "VolumenLtsCob"}
                resultado.Columns.Add(medida & sufijo, GetType(Decimal))
            Next
        Next
        For Each sufijo In {"Total", "CtaPropia", "CtaCaptada", "CtaAsignada"}
            resultado.Columns.Add("Comision" & sufijo, GetType(Decimal))
        Next

        For Each empleado In Datos.Tabla("Empleados").Select("", "Id_Empleado")
            Dim id = CInt(empleado("Id_Empleado"))
            Dim suyas = ventas.Where(Function(f) CInt(f("Id_Empleado")) = id).ToList()
            Dim suyos = cobros.Where(Function(c) CInt(c("Id_Empleado")) = id).ToList()
            If Not empleados.Contains(id) OrElse (suyas.Count = 0 AndAlso suyos.Count = 0) Then Continue For
            Dim fila = resultado.NewRow()
            fila("Id_Empleado") = id
            fila("Nombre") = empleado("Nombre")
            fila("Clasificacion") = empleado("Puesto")
            Dim comisionTotal = 0D
            For Each tipo In TiposCuenta
                Dim sufijo = "Cta" & tipo.Substring(0, 1) & tipo.Substring(1).ToLowerInvariant()
                Dim deTipo = Function(f As DataRow) CStr(f("TipoCuenta")) = tipo
                fila("ImporteVta" & sufijo) = suyas.Where(deTipo).Sum(Function(f) CDec(f("Importe")))
                fila("VolumenLtsVta" & sufijo) = suyas.Where(deTipo).Sum(Function(f) CDec(f("VolumenLts")))
                fila("ImporteCob" & sufijo) = suyos.Where(deTipo).Sum(Function(c) CDec(c("Importe")))
                fila("VolumenLtsCob" & sufijo) = suyos.Where(deTipo).Sum(Function(c) CDec(c("VolumenLts")))
                fila("Comision" & sufijo) = Math.Round(CDec(fila("ImporteCob" & sufijo)) * tasas(tipo), 2)
                comisionTotal += CDec(fila("Comision" & sufijo))
            Next
            fila("ImporteVtaTotal") = suyas.Sum(Function(f) CDec(f("Importe")))
            fila("VolumenLtsVtaTotal") = suyas.Sum(Function(f) CDec(f("VolumenLts")))
            fila("ImporteCobTotal") = suyos.Sum(Function(c) CDec(c("Importe")))
            fila("VolumenLtsCobTotal") = suyos.Sum(Function(c) CDec(c("VolumenLts")))
            fila("ComisionTotal") = comisionTotal
            resultado.Rows.Add(fila)
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The payments of @IdEmpleado in @Ejercicio/@Mes with their invoices, by payment date.</summary>
    <Procedimiento("dbo.COM_SPR_Comisiones_VtasPorAgente_Det")>
    Function VtasPorAgenteDet(p As Parametros) As List(Of DataTable)
        Dim empleado = p.Entero("IdEmpleado"), ejercicio = p.Entero("Ejercicio"), mes = p.Entero("Mes")
        Dim sucursales = Datos.Tabla("Sucursales").Rows.Cast(Of DataRow)().ToDictionary(Function(s) CStr(s("Id_Sucursal")), Function(s) CStr(s("Sucursal")))
        Dim resultado As New DataTable()
        For Each columna In {"Id_Empresa", "Sucursal", "FechaPago", "Pago", "FechaFactura", "Factura", "Id_Cliente", "NombreCliente", "TipoCuenta",
                             "VolumenLtsVenta", "ImporteVenta", "ImporteCobrado"}
            resultado.Columns.Add(columna, If(columna.StartsWith("Fecha"), GetType(DateTime), If(columna.StartsWith("Volumen") OrElse columna.StartsWith("Importe"), GetType(Decimal), GetType(String))))
        Next
        For Each c In Pagos().Where(Function(x) CInt(x("Id_Empleado")) = empleado AndAlso DelMes(x("Fecha"), ejercicio, mes)).OrderBy(Function(x) CDate(x("Fecha")))
            resultado.Rows.Add(c("Id_Empresa"), sucursales(CStr(c("Id_Sucursal"))), c("Fecha"), c("Pago"), c("FechaFactura"), c("Factura"), c("Id_Cliente"), c("NombreCliente"),
                               c("TipoCuenta"), c("VolumenLtsFactura"), c("ImporteFactura"), c("Importe"))
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    Private Function Facturas() As IEnumerable(Of DataRow)
        Return Datos.Tabla("ComisionesFacturas").Rows.Cast(Of DataRow)()
    End Function

    ''' <summary>The payments joined to their invoices: the payment's columns and the invoice's, those of the same name as ...Factura.</summary>
    Private Function Pagos() As IEnumerable(Of DataRow)
        Dim facturas = Datos.Tabla("ComisionesFacturas")
        Dim union = Datos.Tabla("ComisionesPagos").Clone()
        For Each columna As DataColumn In facturas.Columns
            union.Columns.Add(If(union.Columns.Contains(columna.ColumnName), columna.ColumnName & "Factura", columna.ColumnName), columna.DataType)
        Next
        For Each pago As DataRow In Datos.Tabla("ComisionesPagos").Rows
            Dim factura = facturas.Rows.Cast(Of DataRow)().Single(Function(f) CStr(f("Factura")) = CStr(pago("Factura")))
            union.Rows.Add(pago.ItemArray.Concat(factura.ItemArray).ToArray())
        Next
        Return union.Rows.Cast(Of DataRow)()
    End Function

    Private Function DelMes(fecha As Object, ejercicio As Integer, mes As Integer) As Boolean
        Return CDate(fecha).Year = ejercicio AndAlso CDate(fecha).Month = mes
    End Function
End Module
