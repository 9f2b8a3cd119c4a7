' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>The employees' monthly measures, the boost of their commission (frmComisiones_KpiDash, frmDetalleKPI).</summary>
Module ComisionesKpis
    ''' <summary>Per measure (Opcion 1-7): its objective's column in KpiObjetivos and its objective's and actual's names in the answer.</summary>
    Private ReadOnly Medidas As (Dato As String, Objetivo As String, Real As String)() = {
        ("Horas", "Horas Objetivo", "Horas Mensuales"),
        ("Censos", "Censos Objetivo", "Censos Mensuales"),
        ("Informacion", "Cumplimiento Informacion Objetivo", "Cumplimiento Informacion Real"),
        ("Litros", "LitrosCotizados Objetivo", "LitrosCotizados Mensuales"),
        ("Dias", "Dias Objetivo", "Dias Pago Promedio"),
        ("Precios", "Precios Objetivo", "Precios Mensuales"),
        ("Capacitaciones", "Cumplimiento Capacitacion Objetivo", "Cumplimiento Capacitacion Real")}

    ''' <summary>
    ''' Per employee of @Empleados with objectives in @Ejercicio/@Mes: each measure's objective, actual (from its
    ''' records) and "Porcentaje ..." text, its weight (KpiMedidas, 100 in all) times the share of the objective
    ''' reached, at most 1 (for payment days the objective over the average); then the collections and commission
    ''' as COM_SPR_Comisiones_VtasPorAgente_Gral gives them (0 without payments) and the salary.
    ''' </summary>
    <Procedimiento("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral_Kpis")>
    Function VtasPorAgenteGralKpis(p As Parametros) As List(Of DataTable)
        Dim empleados = Regiones.Claves(p("Empleados"))
        Dim ejercicio = p.Entero("Ejercicio"), mes = p.Entero("Mes")
        Dim ventas = ComisionesVentasAgente.VtasPorAgenteGral(p)(0)
        Dim pesos = Datos.Tabla("KpiMedidas").Select("", "Opcion")
        Dim resultado As New DataTable()
        resultado.Columns.Add("Id_Empleado", GetType(Integer))
        resultado.Columns.Add("Nombre", GetType(String))
        resultado.Columns.Add("Clasificacion", GetType(String))
        For i = 0 To Medidas.Length - 1
            resultado.Columns.Add(Medidas(i).Objetivo, GetType(Decimal))
            resultado.Columns.Add(Medidas(i).Real, GetType(Decimal))
            resultado.Columns.Add("Porcentaje " & CStr(pesos(i)("Medida")), GetType(String))
        Next
        For Each columna In {"VolumenLtsCobTotal", "ImporteCobTotal", "ComisionTotal", "SueldoReal"}
            resultado.Columns.Add(columna, GetType(Decimal))
        Next

        For Each objetivos In Datos.Tabla("KpiObjetivos").Select("Ejercicio = " & ejercicio & " AND Mes = " & mes, "Id_Empleado")
            Dim id = CInt(objetivos("Id_Empleado"))
            If Not empleados.Contains(id) Then Continue For
            Dim empleado = Datos.Tabla("Empleados").Select("Id_Empleado = " & id).Single()
            Dim fila = resultado.NewRow()
            fila("Id_Empleado") = id
            fila("Nombre") = empleado("Nombre")
            fila("Clasificacion") = empleado("Puesto")
            For i = 0 To Medidas.Length - 1
                Dim objetivo = CDec(objetivos(Medidas(i).Dato)), real = ValorReal(i + 1, Registros(i + 1, id, ejercicio, mes))
                Dim logro = If(i + 1 = 5, If(real > 0, objetivo / real, 0D), If(objetivo > 0, real / objetivo, 0D))
                fila(Medidas(i).Objetivo) = objetivo
                fila(Medidas(i).Real) = real
                fila("Porcentaje " & CStr(pesos(i)("Medida"))) = Math.Round(CDec(pesos(i)("Peso")) * Math.Min(1D, logro), 2).ToString("0.##", CultureInfo.InvariantCulture) & "%"
            Next
            Dim cobros = ventas.Select("Id_Empleado = " & id).SingleOrDefault()
            For Each columna In {"VolumenLtsCobTotal", "ImporteCobTotal", "ComisionTotal"}
                fila(columna) = If(cobros Is Nothing, 0D, cobros(columna))
            Next
            fila("SueldoReal") = objetivos("SueldoReal")
            resultado.Rows.Add(fila)
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>The records of measure @Opcion (1-7) of @IdEmpleado in @Ejercicio/@Mes.</summary>
    <Procedimiento("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral_Detalle")>
    Function VtasPorAgenteGralDetalle(p As Parametros) As List(Of DataTable)
        Return New List(Of DataTable) From {Registros(p.Entero("Opcion"), p.Entero("IdEmpleado"), p.Entero("Ejercicio"), p.Entero("Mes"))}
    End Function

    ''' <summary>
    ''' The records behind a measure: 5 the month's payments (as COM_SPR_Comisiones_VtasPorAgente_Det) with the
    ''' days from invoice to payment; 7 the month's trainings of the advisor with their state; the others the
    ''' month's rows of KpiRegistros of that measure.
    ''' </summary>
    Private Function Registros(opcion As Integer, empleado As Integer, ejercicio As Integer, mes As Integer) As DataTable
        Dim resultado As New DataTable()
        Select Case opcion
            Case 5
                Dim q As New Parametros()
                q("IdEmpleado") = empleado
                q("Ejercicio") = ejercicio
                q("Mes") = mes
                resultado = ComisionesVentasAgente.VtasPorAgenteDet(q)(0)
                resultado.Columns.Add("DiasPago", GetType(Integer))
                For Each pago As DataRow In resultado.Rows
                    pago("DiasPago") = (CDate(pago("FechaPago")) - CDate(pago("FechaFactura"))).Days
                Next
            Case 7
                Dim nombres = Datos.Tabla("Capacitaciones").Rows.Cast(Of DataRow)().ToDictionary(Function(c) CInt(c("Id")), Function(c) CStr(c("Descripcion")))
                resultado.Columns.Add("Capacitacion", GetType(String))
                resultado.Columns.Add("Estado", GetType(String))
                For Each c In Datos.Tabla("CapacitacionesAsesores").Select("Id_Asesor = " & empleado & " AND Ejercicio = " & ejercicio & " AND Mes = " & mes, "Id_Capacitacion")
                    resultado.Rows.Add(nombres(CInt(c("Id_Capacitacion"))), If(CInt(c("Completado")) = 1, "TOMADA", "PENDIENTE"))
                Next
            Case Else
                resultado.Columns.Add("Fecha", GetType(DateTime))
                resultado.Columns.Add("Concepto", GetType(String))
                resultado.Columns.Add("Cantidad", GetType(Decimal))
                For Each r In Datos.Tabla("KpiRegistros").Select("Id_Empleado = " & empleado & " AND Opcion = " & opcion, "Fecha")
                    If CDate(r("Fecha")).Year = ejercicio AndAlso CDate(r("Fecha")).Month = mes Then resultado.Rows.Add(r("Fecha"), r("Concepto"), r("Cantidad"))
                Next
        End Select
        Return resultado
    End Function

    ''' <summary>The actual of a measure from its records: 5 the average payment days, 7 the trainings taken, the others the sum.</summary>
    Private Function ValorReal(opcion As Integer, registros As DataTable) As Decimal
        Dim filas = registros.Rows.Cast(Of DataRow)()
        Select Case opcion
            Case 5 : Return If(filas.Any(), Math.Round(CDec(filas.Average(Function(f) CInt(f("DiasPago")))), 2), 0D)
            Case 7 : Return filas.Count(Function(f) CStr(f("Estado")) = "TOMADA")
            Case Else : Return filas.Sum(Function(f) CDec(f("Cantidad")))
        End Select
    End Function
End Module
