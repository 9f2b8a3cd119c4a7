' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Cancelled documents by reason and other groupings (frmMotivosCancelaciones).</summary>
Module Cancelaciones
    ''' <summary>The groupings of @Opc (and of @Detalle on a drill-down): column of the data and its title.</summary>
    Private ReadOnly Grupos As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase) From {
        {"SUCURSAL", {"Sucursal", "Sucursal"}}, {"MOTIVO", {"Motivo", "Motivo"}},
        {"MOTIVO DET", {"MotivoDetalle", "Motivo Detalle"}}, {"TIPO DTO", {"TipoDocumento", "Tipo Documento"}},
        {"VENDEDOR", {"Vendedor", "Vendedor"}}, {"CLIENTE", {"Cliente", "Cliente"}},
        {"USUARIO CAN", {"UsuarioCancela", "Usuario Cancela"}}}

    ''' <summary>
    ''' @Opc EMPRESAS lists the companies; a grouping counts the company's cancellations between the
    ''' dates per value; MENSUAL and SEMANAL per period with its first and last day; DETALLE lists the
    ''' documents whose @Detalle grouping has the value @FiltroSel (all of them with NINGUNO).
    ''' </summary>
    <Procedimiento("dbo.spr_reporteCancelaciones")>
    Function ReporteCancelaciones(p As Parametros) As List(Of DataTable)
        Dim opc = p.Texto("Opc").Trim()
        If opc.Equals("EMPRESAS", StringComparison.OrdinalIgnoreCase) Then
            Dim empresas As New DataTable()
            empresas.Columns.Add("ID", GetType(String))
            empresas.Columns.Add("Empresa", GetType(String))
            For Each e As DataRow In Datos.Tabla("Empresas").Rows
                empresas.Rows.Add(e("Id_Empresa"), e("Empresa"))
            Next
            Return New List(Of DataTable) From {empresas}
        End If

        Dim nombre = p.Texto("Empresa").Trim()
        Dim empresa = Datos.Tabla("Empresas").Rows.Cast(Of DataRow)().FirstOrDefault(
            Function(e) nombre.Equals(CStr(e("Empresa")), StringComparison.OrdinalIgnoreCase) OrElse nombre = CStr(e("Id_Empresa")))
        Dim inicio = CDate(p("FechaInicio")).Date, fin = CDate(p("FechaFin")).Date
        Dim filas = Datos.Tabla("Cancelaciones").Rows.Cast(Of DataRow)().Where(
            Function(f) empresa IsNot Nothing AndAlso CStr(f("Id_Empresa")) = CStr(empresa("Id_Empresa")) AndAlso
                CDate(f("Fecha")).Date >= inicio AndAlso CDate(f("Fecha")).Date <= fin).OrderBy(Function(f) CDate(f("Fecha"))).ToList()

        Select Case opc.ToUpperInvariant()
            Case "MENSUAL"
                Return Periodos(filas, "Mes", Function(d) New Date(d.Year, d.Month, 1), Function(d) d.AddMonths(1),
                                Function(d) CultureInfo.GetCultureInfo("es-MX").DateTimeFormat.GetMonthName(d.Month).ToUpperInvariant() & " " & d.Year)
            Case "SEMANAL"
                Return Periodos(filas, "Semana", Function(d) d.AddDays(-((CInt(d.DayOfWeek) + 6) Mod 7)), Function(d) d.AddDays(7),
                                Function(d) d.AddDays(3).Year & "-S" & CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday).ToString("00"))
            Case "DETALLE"
                Dim detalle = p.Texto("Detalle").Trim()
                If Not detalle.Equals("NINGUNO", StringComparison.OrdinalIgnoreCase) Then
                    Dim columna = Grupo(detalle)(0), valor = p.Texto("FiltroSel")
                    filas = filas.Where(Function(f) valor.Equals(CStr(f(columna)), StringComparison.OrdinalIgnoreCase)).ToList()
                End If
                Dim documentos As New DataTable()
                documentos.Columns.Add("Documento", GetType(String))
                documentos.Columns.Add("Fecha", GetType(DateTime))
                For Each g In Grupos.Values
                    documentos.Columns.Add(g(1), GetType(String))
                Next
                For Each f In filas
                    documentos.Rows.Add({f("Documento"), f("Fecha")}.Concat(Grupos.Values.Select(Function(g) f(g(0)))).ToArray())
                Next
                Return New List(Of DataTable) From {documentos}
            Case Else
                Dim g = Grupo(opc)
                Dim conteo As New DataTable()
                conteo.Columns.Add(g(1), GetType(String))
                conteo.Columns.Add("Cancelaciones", GetType(Integer))
                For Each v In filas.GroupBy(Function(f) CStr(f(g(0)))).OrderByDescending(Function(x) x.Count()).ThenBy(Function(x) x.Key)
                    conteo.Rows.Add(v.Key, v.Count())
                Next
                Return New List(Of DataTable) From {conteo}
        End Select
    End Function

    Private Function Grupo(nombre As String) As String()
        Dim g As String() = Nothing
        If Not Grupos.TryGetValue(nombre, g) Then Throw New ArgumentException("Opcion no valida: " & nombre)
        Return g
    End Function

    ''' <summary>One row per period holding documents: its name, count, first and last day.</summary>
    Private Function Periodos(filas As List(Of DataRow), titulo As String, inicioDe As Func(Of Date, Date),
                              siguiente As Func(Of Date, Date), nombreDe As Func(Of Date, String)) As List(Of DataTable)
        Dim dt As New DataTable()
        dt.Columns.Add(titulo, GetType(String))
        dt.Columns.Add("Cancelaciones", GetType(Integer))
        dt.Columns.Add("Fecha Inicio", GetType(DateTime))
        dt.Columns.Add("Fecha Fin", GetType(DateTime))
        For Each periodo In filas.GroupBy(Function(f) inicioDe(CDate(f("Fecha")).Date))
            dt.Rows.Add(nombreDe(periodo.Key), periodo.Count(), periodo.Key, siguiente(periodo.Key).AddDays(-1))
        Next
        Return New List(Of DataTable) From {dt}
    End Function
End Module
