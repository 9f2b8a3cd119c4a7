' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Daily invoiced sales (frmFactDiariaDet), the CFDI invoice report, and that screen's lists and SAT catalogue.</summary>
Module VentasDiarias

    ''' <summary>@Tipo "SEGMENTO" or "CANAL": their keys and names.</summary>
    <Procedimiento("dbo.ListaSegmentosCanales")>
    Function ListaSegmentosCanales(p As Parametros) As List(Of DataTable)
        Select Case p.Texto("Tipo").Trim().ToUpperInvariant()
            Case "SEGMENTO" : Return New List(Of DataTable) From {Datos.Tabla("Segmentos").Copy()}
            Case "CANAL" : Return New List(Of DataTable) From {Datos.Tabla("Canales").Copy()}
            Case Else : Throw New ArgumentException("Tipo no valido: " & p.Texto("Tipo"))
        End Select
    End Function

    ''' <summary>The SAT catalogue @Catalogo ("MONEDA": the currencies) as Clave, Descripcion.</summary>
    <Procedimiento("dbo.SAT_SP_Catalogos")>
    Function Catalogos(p As Parametros) As List(Of DataTable)
        Select Case p.Texto("Catalogo").Trim().ToUpperInvariant()
            Case "MONEDA" : Return New List(Of DataTable) From {Datos.Tabla("Monedas").Copy()}
            Case Else : Throw New ArgumentException("Catalogo desconocido: " & p.Texto("Catalogo"))
        End Select
    End Function

    ''' <summary>
    ''' The invoice lines of the segments, channels and branches in @Segmentos, @Canales and @Sucursales (items "NN NAME",
    ''' an empty table takes all), of the client @Id_Cliente (empty or 0: all) in the currency @Moneda, invoiced between
    ''' @FechaIni and @FechaFin (yyyyMMdd HH:mm:ss); with names, litres, VAT and amounts, by date and movement; no NULL text or dates.
    ''' </summary>
    <Procedimiento("dbo.CLI_SP_RPT_VENTAS_DIARIAS_DET")>
    Function VentasDiariasDet(p As Parametros) As List(Of DataTable)
        Dim segmentos = Llaves(p("Segmentos")), canales = Llaves(p("Canales")), sucursales = Llaves(p("Sucursales"))
        Dim cliente As Integer
        Integer.TryParse(p.Texto("Id_Cliente").Trim(), cliente)
        Dim moneda = p.Texto("Moneda").Trim()
        Dim desde = Fecha(p.Texto("FechaIni")), hasta = Fecha(p.Texto("FechaFin"))
        Dim resultado = Datos.Resultado("Movimiento", "Movimiento_ReFact", "OC", "Sucursal", "Fecha_Fact:date", "Fecha_ReFact:date", "año:int", "mes:int", "dia:int",
                             "año_mes:int", "Id_Vendedor:int", "Vendedor", "Id_Cliente", "Cliente", "Division", "Depto", "Familia",
                             "Articulo", "Descripcion", "Unidad_Vta", "TipoDocto", "Folio:int", "Cantidad:decimal", "Capacidad_Op:decimal", "Litros:decimal",
                             "Precio:decimal", "iva:decimal", "Importe_Con_Iva:decimal", "Importe_Sin_Iva:decimal", "Importe_Costo:decimal", "Importe_Costo_Canc:decimal",
                             "Estatus", "Fecha_Cancelacion:date", "Observaciones", "TipoReparto")
        Dim lineas = Datos.Tabla("FacturasDetalle").Rows.Cast(Of DataRow)()
        For Each f In lineas.Where(Function(l) Incluye(segmentos, l("Id_Segmento")) AndAlso Incluye(canales, l("Id_Canal")) AndAlso
                                               Incluye(sucursales, l("Id_Sucursal")) AndAlso (cliente = 0 OrElse CInt(l("Id_Cliente")) = cliente) AndAlso
                                               (moneda = "" OrElse CStr(l("Moneda")) = moneda) AndAlso
                                               CDate(l("Fecha_Fact")) >= desde AndAlso CDate(l("Fecha_Fact")) <= hasta) _
                            .OrderBy(Function(l) CDate(l("Fecha_Fact"))).ThenBy(Function(l) CStr(l("Movimiento")))
            Dim fecha = CDate(f("Fecha_Fact"))
            Dim articulo = Buscar("Articulos", "Articulo", f("Articulo"))
            Dim familia = Buscar("Familias", "Familia", articulo("Familia"))
            Dim depto = Buscar("Departamentos", "Depto", familia("Depto"))
            Dim refacturada = Texto(f("Movimiento_ReFact"))
            Dim original = lineas.FirstOrDefault(Function(l) refacturada <> "" AndAlso CStr(l("Movimiento")) = refacturada)
            Dim costo = CDec(f("Cantidad")) * CDec(f("Costo"))
            resultado.Rows.Add(f("Movimiento"), refacturada, Texto(f("OC")), Buscar("Sucursales", "Id_Sucursal", f("Id_Sucursal"))("Sucursal"),
                               fecha, If(original Is Nothing, SinFecha, original("Fecha_Fact")), fecha.Year, fecha.Month, fecha.Day, fecha.Year * 100 + fecha.Month,
                               f("Id_Vendedor"), Buscar("Empleados", "Id_Empleado", f("Id_Vendedor"))("Nombre"), CInt(f("Id_Cliente")).ToString("000000"),
                               Clientes.Buscar(CStr(f("Id_Cliente")))("Nombre"), Buscar("Divisiones", "Division", depto("Division"))("Descripcion"),
                               depto("Descripcion"), familia("Descripcion"), f("Articulo"), articulo("Nombre"), articulo("Unidad"), f("TipoDocto"), f("Folio"),
                               f("Cantidad"), articulo("Factor"), CDec(f("Cantidad")) * CDec(articulo("Factor")), f("Precio"), Iva(f),
                               Importe(f) + Iva(f), Importe(f), costo, If(Cancelada(f), costo, 0D), f("Estatus"), If(IsDBNull(f("Fecha_Cancelacion")), SinFecha, f("Fecha_Cancelacion")),
                               Texto(f("Observaciones")), Texto(f("TipoReparto")))
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>
    ''' The lines of the invoice @Movimiento with its stamp (TimbresCFDI), issuer, branch, client and seller, the invoice's
    ''' totals, the stamp's original string (cadenasat) and the text of its QR code (cbb); no rows when it is not stamped.
    ''' </summary>
    <Procedimiento("dbo.SP_ReporteCFDI_33_A")>
    Function ReporteCFDI33A(p As Parametros) As List(Of DataTable)
        Dim movimiento = p.Texto("Movimiento").Trim()
        Dim resultado = Datos.Resultado("uuid", "fechatimbrado", "sellocfd", "sellosat", "nocertificado", "nocertificadosat", "cadenasat", "nombreempresa",
                             "detalle1", "telefonoempresa", "detalle2", "rfcempresa", "lugarexpedicion", "regimenfiscal", "usocfdi", "metodopago",
                             "formapago", "noctapago", "moneda", "tcambio:decimal", "observaciones", "tipodocto", "seriefiscal", "folio:int", "fecha:date",
                             "movimiento", "id_cliente", "nombre", "rfc", "direccion", "entrecalles", "colonia", "ciudad", "edo", "pais", "cp",
                             "tipocredito", "plazo:int", "fechavence:date", "concepto", "id_vendedor:int", "nombrevendedor", "emailvendedor",
                             "c_claveprodserv", "c_claveunidad", "articulo", "descripcion", "unidadvta", "cantidad:decimal", "precioventa:decimal",
                             "importeart:decimal", "ivaart:decimal", "impuesto", "impuestoart:decimal", "descuentoart:decimal", "subtotalart:decimal", "subtotal:decimal",
                             "impuestos:decimal", "descuentos:decimal", "total:decimal", "renglones:int", "caso", "serviciotaller", "mecanico",
                             "Cfdi_TipoRelacion", "CFDI_Relacionados", "c_Moneda", "cbb")
        Dim lineas = Datos.Tabla("FacturasDetalle").Select("Movimiento = '" & movimiento.Replace("'", "''") & "'")
        Dim timbre = TimbreDe(movimiento)
        If lineas.Length = 0 OrElse timbre Is Nothing Then Return New List(Of DataTable) From {resultado}
        Dim f0 = lineas(0)
        Dim empresa = Buscar("Empresas", "Id_Empresa", Buscar("Sucursales", "Id_Sucursal", f0("Id_Sucursal"))("Id_Empresa"))
        Dim cliente = Clientes.Buscar(CStr(f0("Id_Cliente")))
        Dim vendedor = Buscar("Empleados", "Id_Empleado", f0("Id_Vendedor"))
        Dim subtotal = lineas.Sum(Function(l) Importe(l)), impuestos = lineas.Sum(Function(l) Iva(l))
        Dim total = subtotal + impuestos
        Dim uuid = CStr(timbre("UUID")), sello = CStr(timbre("SelloCFD"))
        Dim timbrado = CDate(timbre("FechaTimbrado")).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
        Dim cadena = String.Join("|", {"|", "1.1", uuid, timbrado, timbre("RfcProvCertif"), sello, timbre("NoCertificadoSAT"), "|"})
        Dim cbb = String.Format(CultureInfo.InvariantCulture, "https://verificacfdi.facturaelectronica.sat.gob.mx/default.aspx?id={0}&re={1}&rr={2}&tt={3:0000000000.000000}&fe={4}",
                                uuid, empresa("RFC"), cliente("RFC"), total, sello.Substring(sello.Length - 8))
        Dim relacionado = TimbreDe(Texto(f0("Movimiento_ReFact")))
        For Each f In lineas
            Dim articulo = Buscar("Articulos", "Articulo", f("Articulo"))
            Dim division = Buscar("Divisiones", "Division", Buscar("Departamentos", "Depto", Buscar("Familias", "Familia", articulo("Familia"))("Depto"))("Division"))
            resultado.Rows.Add(uuid, timbrado, sello, timbre("SelloSAT"), timbre("NoCertificado"), timbre("NoCertificadoSAT"), cadena, empresa("Empresa"),
                               empresa("Domicilio"), empresa("Telefono"), "SUCURSAL " & CStr(Buscar("Sucursales", "Id_Sucursal", f("Id_Sucursal"))("Sucursal")),
                               empresa("RFC"), empresa("CP"), empresa("RegimenFiscal"), timbre("UsoCFDI"), timbre("MetodoPago"), timbre("FormaPago"),
                               timbre("NoCtaPago"), f("Moneda"), timbre("TipoCambio"), f("Observaciones"), f("TipoDocto"), timbre("SerieFiscal"), f("Folio"),
                               f("Fecha_Fact"), f("Movimiento"), Clientes.Clave(cliente), cliente("Nombre"), cliente("RFC"), cliente("Direccion"),
                               cliente("EntreCalles"), cliente("Colonia"), cliente("Ciudad"), cliente("Estado"), cliente("Pais"), cliente("CP"),
                               cliente("TipoCredito"), cliente("Plazo"), CDate(f("Fecha_Fact")).AddDays(CInt(cliente("Plazo"))),
                               "VENTA DE " & CStr(division("Descripcion")), f("Id_Vendedor"), vendedor("Nombre"), vendedor("Email"),
                               articulo("ClaveProdServ"), articulo("ClaveUnidad"), f("Articulo"), articulo("Nombre"), articulo("Unidad"), f("Cantidad"),
                               f("Precio"), Importe(f), Iva(f), "IVA", f("TasaIva"), 0D, Importe(f), subtotal, impuestos, 0D, total, lineas.Length,
                               DBNull.Value, DBNull.Value, DBNull.Value, timbre("Cfdi_TipoRelacion"),
                               If(relacionado Is Nothing, DBNull.Value, relacionado("UUID")), f("Moneda"), cbb)
        Next
        Return New List(Of DataTable) From {resultado}
    End Function

    ''' <summary>A missing date as the procedure gives it: ISNULL(fecha, ''), that is 1900-01-01 (the screen can't format NULL).</summary>
    Private ReadOnly SinFecha As New DateTime(1900, 1, 1)

    ''' <summary>The line's amount before VAT.</summary>
    Private Function Importe(linea As DataRow) As Decimal
        Return CDec(linea("Cantidad")) * CDec(linea("Precio"))
    End Function

    Private Function Iva(linea As DataRow) As Decimal
        Return Math.Round(Importe(linea) * CDec(linea("TasaIva")), 2)
    End Function

    Private Function Cancelada(linea As DataRow) As Boolean
        Return CStr(linea("Estatus")) = "CANCELADA"
    End Function

    Private Function TimbreDe(movimiento As String) As DataRow
        Return Datos.Tabla("TimbresCFDI").Rows.Cast(Of DataRow)().FirstOrDefault(Function(t) CStr(t("Movimiento")) = movimiento)
    End Function

    ''' <summary>The row of the table whose column holds that value (compared as text).</summary>
    Private Function Buscar(tabla As String, columna As String, valor As Object) As DataRow
        Return Datos.Tabla(tabla).Rows.Cast(Of DataRow)().First(Function(r) Convert.ToString(r(columna)) = Convert.ToString(valor))
    End Function

    ''' <summary>The keys of a table-valued parameter whose first column holds "NN NAME" items: the text before the first space.</summary>
    Private Function Llaves(tabla As Object) As HashSet(Of String)
        Dim resultado As New HashSet(Of String)
        Dim dt = TryCast(tabla, DataTable)
        If dt Is Nothing Then Return resultado
        For Each fila As DataRow In dt.Rows
            resultado.Add(Convert.ToString(fila(0)).Trim().Split(" "c)(0))
        Next
        Return resultado
    End Function

    ''' <summary>An empty set of keys takes all.</summary>
    Private Function Incluye(llaves As HashSet(Of String), valor As Object) As Boolean
        Return llaves.Count = 0 OrElse llaves.Contains(CStr(valor))
    End Function

    Friend Function Fecha(texto As String) As DateTime
        Return DateTime.ParseExact(texto.Trim(), "yyyyMMdd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The text of a cell; "" for NULL, as the procedure gives it (ISNULL).</summary>
    Private Function Texto(valor As Object) As String
        Return If(IsDBNull(valor), "", CStr(valor))
    End Function
End Module
