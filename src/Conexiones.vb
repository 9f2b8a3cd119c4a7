Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO
Imports QRCoder

''' <summary>
''' The database's connection and the calls of its stored procedures.
''' </summary>
Module Conexiones

    ''' <summary>From App.config; the tests point it at their own SQL Server stand-in.</summary>
    Public CadenaConexion As String = ConfigurationManager.ConnectionStrings("renmeRa").ConnectionString

    ''' <summary>An open connection; whoever takes it closes it.</summary>
    Public Function Glb_cnnServer() As SqlConnection
        Dim cnn As New SqlConnection(CadenaConexion)
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>Fills the list with the regions as "NN NAME"; conexion is used when given, else one is opened.</summary>
    Public Sub RellenarListaRegiones(lista As ListBox, conexion As SqlConnection)
        RellenarLista(lista, "dbo.ListaRegiones", Nothing, conexion)
    End Sub

    ''' <summary>Fills the list with the zones of the regions whose keys are in the table, as "NN NAME".</summary>
    Public Sub RellenarListaZonas(lista As ListBox, regiones As DataTable, conexion As SqlConnection)
        RellenarLista(lista, "dbo.ListaZonas", regiones, conexion)
    End Sub

    Private Sub RellenarLista(lista As ListBox, procedimiento As String, regiones As DataTable, conexion As SqlConnection, Optional parametro As String = "@Regiones", Optional formato As String = "{0:00} {1}")
        lista.Items.Clear()
        Dim cnn = If(conexion, Glb_cnnServer())
        Try
            Using cmd As New SqlCommand(procedimiento, cnn) With {.CommandType = CommandType.StoredProcedure}
                If regiones IsNot Nothing Then cmd.Parameters.AddWithValue(parametro, regiones)
                Using lector = cmd.ExecuteReader()
                    Do While lector.Read()
                        lista.Items.Add(String.Format(formato, lector(0), lector(1)))
                    Loop
                End Using
            End Using
        Finally
            If conexion Is Nothing Then cnn.Close()
        End Try
    End Sub

    ''' <summary>The month, a Spanish name in capitals or its number, as 1-12; 0 when it is neither.</summary>
    Public Function NumMes(mes As String) As Integer
        Dim numero As Integer
        If Integer.TryParse(mes, numero) Then Return numero
        Return Array.IndexOf({"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"}, mes.Trim()) + 1
    End Function

    ''' <summary>Fills the list with the employees of the regions whose keys are in the table, as "NNNN NAME".</summary>
    Public Sub RellenarListaVendedoresxRegion(lista As ListBox, regiones As DataTable)
        RellenarLista(lista, "dbo.ListaVendedoresxRegion", regiones, Nothing, formato:="{0:0000} {1}")
    End Sub

    ''' <summary>Sales, collections and commissions of the employees in the table for that year and month, one row each.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Gral(empleados As DataTable, ejercicio As Integer, mes As Integer) As SqlDataReader
        Return LeeSP("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral", "@Empleados", empleados, "@Ejercicio", ejercicio, "@Mes", mes)
    End Function

    ''' <summary>The payments that the employee collected in that year and month, with their invoices.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Det(idEmpleado As Integer, ejercicio As Integer, mes As Integer) As SqlDataReader
        Return LeeSP("dbo.COM_SPR_Comisiones_VtasPorAgente_Det", "@IdEmpleado", idEmpleado, "@Ejercicio", ejercicio, "@Mes", mes)
    End Function

    ''' <summary>The date as dd/MM/yyyy (opcion 0, the one the screens use); "" when it is NULL.</summary>
    Public Function Pub_Muestra_Fecha(fecha As Object, opcion As Integer) As String
        If fecha Is Nothing OrElse IsDBNull(fecha) Then Return ""
        Return CDate(fecha).ToString("dd/MM/yyyy")
    End Function

    ''' <summary>Exports the grid to Excel as a formatted table.</summary>
    Public Sub Exporta_a_Excel(grid As DataGridView)
        Dim formatos As New clase_FormatosExcel()
        formatos.ExportarGridAExcelConFormaTabla(grid)
    End Sub

    ''' <summary>The seven measures (objective, actual, weighted percentage), collections, commission and salary of the employees in the table for that year and month.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Gral_Kpis(empleados As DataTable, ejercicio As Integer, mes As Integer) As SqlDataReader
        Return LeeSP("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral_Kpis", "@Empleados", empleados, "@Ejercicio", ejercicio, "@Mes", mes)
    End Function

    ''' <summary>The records behind one measure (opcion 1-7, in the dashboard's order) of the employee in that year and month.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Gral_Detalle(idEmpleado As Integer, ejercicio As Integer, mes As Integer, opcion As Integer) As SqlDataReader
        Return LeeSP("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral_Detalle", "@IdEmpleado", idEmpleado, "@Ejercicio", ejercicio, "@Mes", mes, "@Opcion", opcion)
    End Function
    ''' <summary>Compulsa of warehouse and ledger balances per family, for the company and branch in the year and month.</summary>
    Public Function SP_COMPULSA_ALM_CONTA_A(empresa As String, sucursal As String, ejercicio As String, mes As Integer) As SqlDataReader
        Return LeeSP("SP_COMPULSA_ALM_CONTA_A", "@Id_Empresa", empresa, "@Id_Sucursal", sucursal, "@Ejercicio", ejercicio, "@Mes", mes)
    End Function

    ''' <summary>Warehouse receipts of the company, branch and month; an empty division, department or family takes all.</summary>
    Public Function ALM_SP_Entradas(empresa As String, sucursal As String, ejercicio As String, mes As Integer, division As String, depto As String, familia As String) As SqlDataReader
        Return LeeSP("ALM_SP_Entradas", "@Id_Empresa", empresa, "@Id_Sucursal", sucursal, "@Ejercicio", ejercicio, "@Mes", mes,
                     "@Division", division, "@Depto", depto, "@Familia", familia)
    End Function

    ''' <summary>The company's branches of that type; todas adds "TODAS" first.</summary>
    Public Sub pubRellenarCboSucursales(combo As ComboBox, todas As Boolean, tipo As String)
        LlenaCombo(combo, todas, LeeSP("CAT_SP_Sucursales", "@Id_Empresa", Glb_Id_Empresa, "@Tipo", tipo))
    End Sub

    Public Sub CargaDivisiones(combo As ComboBox, todas As Boolean)
        LlenaCombo(combo, todas, LeeSP("ALM_SP_Divisiones"))
    End Sub

    ''' <summary>The departments of the division; an empty division takes all.</summary>
    Public Sub CargaDepartamentos(combo As ComboBox, division As String, todas As Boolean)
        LlenaCombo(combo, todas, LeeSP("ALM_SP_Departamentos", "@Division", division))
    End Sub

    ''' <summary>The families of the division and department; an empty one takes all.</summary>
    Public Sub CargaFamilias(combo As ComboBox, division As String, depto As String, todas As Boolean)
        LlenaCombo(combo, todas, LeeSP("ALM_SP_Familias", "@Division", division, "@Depto", depto))
    End Sub

    ''' <summary>The reader of the stored procedure, with the parameters as name, value pairs; it closes its connection.</summary>
    Friend Function LeeSP(nombre As String, ParamArray parametros() As Object) As SqlDataReader
        Dim cmd As New SqlCommand(nombre, Glb_cnnServer()) With {.CommandType = CommandType.StoredProcedure}
        For i = 0 To parametros.Length - 1 Step 2
            cmd.Parameters.AddWithValue(parametros(i), If(parametros(i + 1), DBNull.Value))
        Next
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>Fills the combo: Clave is the value, "Clave Descripcion" the text; todas adds "TODAS" (value "") first.</summary>
    Friend Sub LlenaCombo(combo As ComboBox, todas As Boolean, dr As SqlDataReader)
        Dim dt As New DataTable()
        dt.Columns.Add("Clave", GetType(String))
        dt.Columns.Add("Descripcion", GetType(String))
        If todas Then dt.Rows.Add("", "TODAS")
        Using dr
            While dr.Read()
                dt.Rows.Add(dr("Clave").ToString(), dr("Clave").ToString() & " " & dr("Descripcion").ToString())
            End While
        End Using
        combo.DisplayMember = "Descripcion"
        combo.ValueMember = "Clave"
        combo.DataSource = dt
    End Sub

    ''' <summary>Fills the list with the branches of the zones whose keys are in the table, as "NN NAME".</summary>
    Public Sub RellenarListaSucursales(lista As ListBox, zonas As DataTable, conexion As SqlConnection)
        RellenarLista(lista, "dbo.ListaSucursales", zonas, conexion, "@Zonas")
    End Sub

    ''' <summary>Adds the segments or the channels (tipo "SEGMENTO" or "CANAL") to the list as "NN NAME"; limpiar empties it first.</summary>
    Public Sub pubRellenarSegmentosCanalaes(lista As ListBox, tipo As String, limpiar As Boolean)
        If limpiar Then lista.Items.Clear()
        Using dr = LeeSP("dbo.ListaSegmentosCanales", "@Tipo", tipo)
            While dr.Read()
                lista.Items.Add(dr(0).ToString() & " " & dr(1).ToString())
            End While
        End Using
    End Sub

    ''' <summary>The day's start (opcion 1) or end (opcion 2) as yyyyMMdd HH:mm:ss, the text SQL Server reads in any language.</summary>
    Public Function Pub_FechayHora_Str(fecha As Date, opcion As Integer) As String
        Return fecha.ToString(If(opcion = 2, "yyyyMMdd 23:59:59", "yyyyMMdd 00:00:00"), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Invoice lines of the segments, channels and branches in the tables (items "NN NAME"), the client (empty or 0: all), the currency and the dates.</summary>
    Public Function CLI_SP_RPT_VENTAS_DIARIAS_DET(segmentos As DataTable, canales As DataTable, sucursales As DataTable, cliente As String, moneda As String, fechaIni As String, fechaFin As String) As SqlDataReader
        Return LeeSP("dbo.CLI_SP_RPT_VENTAS_DIARIAS_DET", "@Segmentos", segmentos, "@Canales", canales, "@Sucursales", sucursales,
                     "@Id_Cliente", cliente, "@Moneda", moneda, "@FechaIni", fechaIni, "@FechaFin", fechaFin)
    End Function

    ''' <summary>Looks the client up; his name is left in Glb_NombreCliente, "" when there is none.</summary>
    Public Sub CLI_SP_TraerDatosxCliente(idCliente As String)
        Using dr = LeeSP("dbo.CLI_SP_TraerDatosxCliente", "@Id_Cliente", idCliente)
            Glb_NombreCliente = If(dr.Read(), dr("Nombre").ToString(), "")
        End Using
    End Sub

    ''' <summary>The lines of the invoice of that movement with its stamp data, totals and the text of its QR code (cbb).</summary>
    Public Function SP_ReporteCFDI_33_A(movimiento As Object) As SqlDataReader
        Return LeeSP("dbo.SP_ReporteCFDI_33_A", "@Movimiento", movimiento)
    End Function

    ''' <summary>Selects the box's text so that typing replaces it.</summary>
    Public Sub pubResalta(caja As TextBoxBase)
        caja.SelectAll()
    End Sub

    ''' <summary>SortCompare of the grids: numbers and dd/MM/yyyy dates are ordered as such, anything else as text.</summary>
    Public Sub OrdenaGrid(sender As Object, e As DataGridViewSortCompareEventArgs)
        Dim texto1 = Convert.ToString(e.CellValue1), texto2 = Convert.ToString(e.CellValue2)
        Dim numero1, numero2 As Decimal
        Dim fecha1, fecha2 As Date
        If Decimal.TryParse(texto1, numero1) AndAlso Decimal.TryParse(texto2, numero2) Then
            e.SortResult = numero1.CompareTo(numero2)
        ElseIf Date.TryParseExact(texto1, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, fecha1) AndAlso
               Date.TryParseExact(texto2, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, fecha2) Then
            e.SortResult = fecha1.CompareTo(fecha2)
        Else
            e.SortResult = String.Compare(texto1, texto2, StringComparison.CurrentCulture)
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The amount in Spanish words in capitals with the cents as NN/100 and the currency:
    ''' "MIL DOSCIENTOS TREINTA Y CUATRO PESOS 56/100 M.N." (MXN), "... DOLARES 56/100 USD" (USD).
    ''' </summary>
    Public Function NumeroaPesos(importe As Object, moneda As String) As String
        Dim cantidad = Math.Round(CDec(importe), 2)
        Dim enteros = CLng(Decimal.Truncate(cantidad))
        Dim letras = If(enteros = 0, "CERO", EnLetras(enteros))
        If enteros Mod 1000000 = 0 AndAlso enteros > 0 Then letras &= " DE"
        Dim dolares = moneda.Trim().ToUpper() = "USD"
        Return String.Format("{0} {1} {2:00}/100 {3}", letras, If(dolares, "DOLARES", "PESOS"), CInt((cantidad - enteros) * 100), If(dolares, "USD", "M.N."))
    End Function

    ''' <summary>The number (1 or more) in words, with "UN" as it stands before a noun.</summary>
    Private Function EnLetras(n As Long) As String
        Dim unidades = {"", "UN", "DOS", "TRES", "CUATRO", "CINCO", "SEIS", "SIETE", "OCHO", "NUEVE", "DIEZ", "ONCE", "DOCE", "TRECE", "CATORCE",
                        "QUINCE", "DIECISEIS", "DIECISIETE", "DIECIOCHO", "DIECINUEVE", "VEINTE", "VEINTIUN", "VEINTIDOS", "VEINTITRES",
                        "VEINTICUATRO", "VEINTICINCO", "VEINTISEIS", "VEINTISIETE", "VEINTIOCHO", "VEINTINUEVE"}
        Dim decenas = {"", "", "", "TREINTA", "CUARENTA", "CINCUENTA", "SESENTA", "SETENTA", "OCHENTA", "NOVENTA"}
        Dim centenas = {"", "CIENTO", "DOSCIENTOS", "TRESCIENTOS", "CUATROCIENTOS", "QUINIENTOS", "SEISCIENTOS", "SETECIENTOS", "OCHOCIENTOS", "NOVECIENTOS"}
        If n >= 1000000 Then Return (If(n < 2000000, "UN MILLON", EnLetras(n \ 1000000) & " MILLONES") & " " & EnLetras(n Mod 1000000)).Trim()
        If n >= 1000 Then Return (If(n < 2000, "MIL", EnLetras(n \ 1000) & " MIL") & " " & EnLetras(n Mod 1000)).Trim()
        If n = 100 Then Return "CIEN"
        If n >= 100 Then Return (centenas(n \ 100) & " " & EnLetras(n Mod 100)).Trim()
        If n >= 30 Then Return decenas(n \ 10) & If(n Mod 10 > 0, " Y " & unidades(n Mod 10), "")
        Return unidades(n)
    End Function

    ''' <summary>A QR code image of the text.</summary>
    Public Function GeneraQR(texto As String) As Bitmap
        Using generador As New QRCodeGenerator(), datos = generador.CreateQrCode(texto, QRCodeGenerator.ECCLevel.M), codigo As New QRCode(datos)
            Return codigo.GetGraphic(4)
        End Using
    End Function

    ''' <summary>The image as PNG bytes, as a report's picture field takes them.</summary>
    Public Function imgToByteConverter(imagen As Image) As Byte()
        Using ms As New MemoryStream()
            imagen.Save(ms, ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>Per branch (sucursal "0": all; porSucursal 0: all as one) and ledger account: the debit and credit of the client's invoices in the currency and dates, the ledger's, and their differences.</summary>
    Public Function CONTA_SP_COMPULSA_CTAS_CLI_DET(sucursal As String, cliente As String, moneda As String, fechaIni As String, fechaFin As String, porSucursal As Integer) As SqlDataReader
        Return LeeSP("dbo.CONTA_SP_COMPULSA_CTAS_CLI_DET", "@Id_Sucursal", sucursal, "@Id_Cliente", cliente, "@Moneda", moneda,
                     "@FechaIni", fechaIni, "@FechaFin", fechaFin, "@DetPorSucursal", porSucursal)
    End Function

    ''' <summary>The invoice lines of the branch ("0": all), client, currency and dates, each with its sale and warehouse ledger entries.</summary>
    Public Function CONTA_SP_COMPULSA_CTAS_CLI_DET_1(sucursal As String, cliente As String, moneda As String, fechaIni As String, fechaFin As String) As SqlDataReader
        Return LeeSP("dbo.CONTA_SP_COMPULSA_CTAS_CLI_DET_1", "@Id_Sucursal", sucursal, "@Id_Cliente", cliente, "@Moneda", moneda,
                     "@FechaIni", fechaIni, "@FechaFin", fechaFin)
    End Function

    ''' <summary>The client by the look-up of CLI_SP_TraerDatosxCliente: (0) "1" when he exists, else "0"; (1) his name. The currency and the other arguments don't change it.</summary>
    Public Function TraeDatosCliente(idCliente As String, moneda As Object, ParamArray otros() As Object) As String()
        Using dr = LeeSP("dbo.CLI_SP_TraerDatosxCliente", "@Id_Cliente", idCliente)
            Return If(dr.Read(), {"1", dr("Nombre").ToString()}, {"0", ""})
        End Using
    End Function

End Module
