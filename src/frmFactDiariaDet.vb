' Shows a daily invoice-detail sales report in a grid, filtered by segment, channel, region, zone,
' branch, customer, currency and date range, and can print one invoice from it. Selections in the
' list boxes are copied into the five dtVts tables, one row per selected item with its text in a
' "valor" column. Region and zone choices cascade by refilling the zone and branch lists.
' RellenaGrid passes those tables to CLI_SP_RPT_VENTAS_DIARIAS_DET and appends a yellow totals
' row. The aminlb flag stops the select-all checkboxes from acting while a list handler is syncing
' them, and Button1 loads one invoice's lines into dtRptCFDI_Factura for a Crystal report.
Option Explicit On

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Public Class frmFactDiariaDet
    Private Periodo1 As String
    Private Periodo2 As String
    Private Periodo3 As String
    Private Periodo4 As String
    Private Periodo5 As String

    Private TotSaldo As Decimal

    Private TotSaldoNormal As Decimal
    Private TotSaldoVencido As Decimal
    Private TotSaldoxAplicar As Decimal

    Private TotSaldo1 As Decimal
    Private TotSaldo2 As Decimal
    Private TotSaldo3 As Decimal
    Private TotSaldo4 As Decimal
    Private TotSaldo5 As Decimal

    Private iMon As Integer
    Private Cliente As String
    Private NombreCliente As String

    ''' <summary>
    ''' Holds the lines of the invoice being printed by Button1_Click. It is kept for the form's
    ''' lifetime and cleared before each report is built.
    ''' </summary>
    Private dtRptCFDI_Factura As dsClientes.RptCFDI_33ADataTable = New dsClientes.RptCFDI_33ADataTable

    ''' <summary>
    ''' Scratch row shared by ValoresSelecciones. It only holds the row most recently added to one
    ''' of the selection tables.
    ''' </summary>
    Private RowTemDetalle As DataRow

    Private iOpcCbo As Integer

    ''' <summary>
    ''' Each of these five tables mirrors the current selection of one list box. RellenaGrid sends
    ''' the segment, channel and branch tables to the query. The region and zone tables drive the
    ''' cascading refill of the lists below them.
    ''' </summary>
    Private dtVtsRegiones As DataTable = Nothing
    Private dtVtsZonas As DataTable = Nothing
    Private dtVtsSucursales As DataTable = Nothing
    Private dtVtsSegmentos As DataTable = Nothing
    Private dtVtsCanales As DataTable = Nothing
    ''' <summary>
    ''' True while a list's SelectedIndexChanged handler sets its own checkbox. The guarded
    ''' CheckedChanged handlers then return at once, so syncing the box neither reselects nor clears
    ''' the list.
    ''' </summary>
    Private aminlb As Boolean = False
    Private miBackWorker As New miBackWorker

    Private Sub FormateaGrid()

    End Sub
    ''' <summary>
    ''' The selection tables are created before the lists are filled or selected. Those steps fire
    ''' the lists' SelectedIndexChanged handlers, which clear the tables and write into them.
    ''' Selecting all regions cascades through lbRegion_SelectedIndexChanged to refill the zone and
    ''' branch lists before they in turn are selected.
    ''' </summary>
    Private Sub frmFactDiariaDet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VOficina.btnMostrar(cmdRefrescar)

        iMon = 0


        FormateaGrid()

        iOpcCbo = 1

        ' iMon is 0 while the currency combo is filled and set to MXN, and 1 afterwards.
        CatalogosSAT.pubRellenarCboCatalogos(CboMoneda, "MONEDA", False)


        CboMoneda.SelectedValue = "MXN"

        iMon = 1

        ' ValoresSelecciones writes a "valor" column, so each table built by CrearDtTempString
        ' must provide one.
        dtVtsRegiones = New DataTable("dtVtsRegiones")
        CrearDtTempString(dtVtsRegiones)
        dtVtsZonas = New DataTable("dtVtsZonas")
        CrearDtTempString(dtVtsZonas)
        dtVtsSucursales = New DataTable("dtVtsSucursales")
        CrearDtTempString(dtVtsSucursales)

        dtVtsSegmentos = New DataTable("dtVtsSegmentos")
        CrearDtTempString(dtVtsSegmentos)
        dtVtsCanales = New DataTable("dtVtsCanales")
        CrearDtTempString(dtVtsCanales)

        pubRellenarSegmentosCanalaes(lbSegmentos, "SEGMENTO", True)

        pubRellenarSegmentosCanalaes(lbCanales, "CANAL", True)

        RellenarListaRegiones(lbRegion, Nothing)

        VOficina.seleccionarTodo(lbSegmentos)

        VOficina.seleccionarTodo(lbCanales)

        VOficina.seleccionarTodo(lbRegion)
        VOficina.seleccionarTodo(lbZonas)
        VOficina.seleccionarTodo(lbSucursales)

    End Sub
    ''' <summary>
    ''' Rebuilds the region table from the selected items, keeping the first two characters of each
    ''' as the code. It refills the zone list for those regions, then rebuilds the zone table from
    ''' whatever zones are selected after the refill and refills the branch list from it. The branch
    ''' table is cleared here but is rebuilt only when the branch list's own selection handler runs.
    ''' </summary>
    Private Sub lbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedIndexChanged


        aminlb = True

        ' The checkbox ends checked only when every region is selected. aminlb is set, so the
        ' changes to it do not touch the list.
        ChkRegiones.Checked = False

        If lbRegion.SelectedItems.Count = 0 Then
            ChkRegiones.Checked = False
        End If

        If lbRegion.Items.Count = lbRegion.SelectedItems.Count Then
            ChkRegiones.Checked = True
        End If

        dtVtsRegiones.Rows.Clear()
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()

        ValoresSelecciones(dtVtsRegiones, Me.lbRegion, 0, 2)
        RellenarListaZonas(Me.lbZonas, dtVtsRegiones, Nothing)

        ValoresSelecciones(dtVtsZonas, Me.lbZonas, 0, 2)
        RellenarListaSucursales(Me.lbSucursales, dtVtsZonas, Nothing)

        aminlb = False


        ' These run after aminlb is reset, so their handlers act. Unchecking a box that was
        ' checked clears that list's selection.
        ChkZonas.Checked = False
        ChkSucursales.Checked = False
    End Sub
    ''' <summary>
    ''' Adds one row to dt for each selected item and returns True if at least one item was
    ''' selected. With opt 0 and nLen above zero, only the first nLen characters are kept: "01
    ''' NORTE" with nLen 2 gives "01". With nLen 0 the full text is kept. With any other opt the
    ''' rows are added with no value. Items must be strings, or the For Each cast throws.
    ''' </summary>
    Private Function ValoresSelecciones(dt As DataTable, lista As ListBox, opt As Integer, Optional nLen As Integer = 0) As Boolean
        ValoresSelecciones = False
        For Each itm As String In lista.SelectedItems
            RowTemDetalle = dt.NewRow
            If opt = 0 Then
                If nLen > 0 Then
                    RowTemDetalle("valor") = Mid(itm, 1, nLen)
                Else
                    RowTemDetalle("valor") = itm
                End If

            End If
            dt.Rows.Add(RowTemDetalle)
            ValoresSelecciones = True

        Next
    End Function
    ''' <summary>
    ''' Skipped while a list handler is syncing the box. Otherwise it selects or clears all regions;
    ''' that fires lbRegion_SelectedIndexChanged and the cascade below it.
    ''' </summary>
    Private Sub ChkRegiones_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRegiones.CheckedChanged
        If aminlb = True Then
            Exit Sub
        End If
        If ChkRegiones.Checked Then
            seleccionarTodo(lbRegion)
        Else
            lbRegion.ClearSelected()
        End If

        ChkZonas.Checked = False
        ChkSucursales.Checked = False
    End Sub
    ''' <summary>
    ''' Errors from these assignments are ignored. The tab fills the form less 40 pixels, and the
    ''' grid fills the tab below the filter frame less 30 more.
    ''' </summary>
    Private Sub frmFactDiariaDet_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 30
    End Sub
    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click

        RellenaGrid()
    End Sub

    ''' <summary>
    ''' The query takes the segment, channel and branch tables, the customer text (empty when the
    ''' box is blank), the upper-cased currency code and both picker dates. It refills the grid from
    ''' scratch. The button stays disabled and the modal stays up until the Finally block runs.
    ''' </summary>
    Private Sub RellenaGrid()
        Dim Cliente As String = ""
        Dim moneda As String
        Dim Totcantidad As Decimal = 0.0
        Dim Totlitros As Decimal = 0.0


        ' With no branch selected the query is never run and the grid keeps its old contents.
        If dtVtsSucursales.Rows.Count <= 0 Then
            MsgBox("Debes especificar al menos una Sucursal", vbInformation, "Atencion!!")
            Exit Sub
        End If

        If Len(Trim(txtCliente.Text)) = 0 Then
            Cliente = ""
        Else
            Cliente = txtCliente.Text

        End If

        moneda = UCase(Trim(CboMoneda.SelectedValue))

        cmdRefrescar.Enabled = False

        miBackWorker.IniciarModal(2)

        Dim Reader As SqlClient.SqlDataReader = Nothing
        ' The reader, the modal and the disabled button are released even when the query or a row
        ' fails.
        Try
            Reader = CLI_SP_RPT_VENTAS_DIARIAS_DET(dtVtsSegmentos, dtVtsCanales, dtVtsSucursales, Cliente, moneda, Pub_FechayHora_Str(DpFechaIni.Value, 1), Pub_FechayHora_Str(DpFechaFin.Value, 2))
            Dim iReg As Integer = 0
            Grid.Rows.Clear()


            If Reader.HasRows Then


                While Reader.Read

                    ' Values are added by position, so their order must match the grid's 35
                    ' columns. FormatNumber with -1 digits uses the regional default for the iva
                    ' column. Trim on a DBNull text column throws, which ends the load through the
                    ' Finally block.
                    Grid.Rows.Add(
                                  Trim(Reader("Movimiento")),
                                  Trim(Reader("Movimiento_ReFact")),
                                  Trim(Reader("OC")),
                                  Trim(Reader("Sucursal")),
                                  Format(Reader("Fecha_Fact"), "dd/MM/yyyy"),
                                  Format(Reader("Fecha_ReFact"), "dd/MM/yyyy"),
                                  Reader("año"),
                                  Reader("mes"),
                                  Reader("dia"),
                                  Reader("año_mes"),
                                  Reader("Id_Vendedor"),
                                  Reader("Vendedor"),
                                  Reader("Id_Cliente"),
                                  Reader("Cliente"),
                                  Reader("Division"),
                                  Reader("Depto"),
                                  Reader("Familia"),
                                  Reader("Articulo"),
                                  Reader("Descripcion"),
                                  Reader("Unidad_Vta"),
                                  Reader("TipoDocto"),
                                  Reader("Folio"),
                                  Reader("Cantidad"),
                                  Reader("Capacidad_Op"),
                                  Reader("Litros"),
                                  FormatNumber(Reader("Precio"), 2),
                                  FormatNumber(Reader("iva"), -1),
                                  FormatNumber(Reader("Importe_Con_Iva"), 2),
                                  FormatNumber(Reader("Importe_Sin_Iva"), 2),
                                  FormatNumber(Reader("Importe_Costo"), 2),
                                  FormatNumber(Reader("Importe_Costo_Canc"), 2),
                                  Reader("Estatus"),
                                  Format(Reader("Fecha_Cancelacion"), "dd/MM/yyyy"),
                                  Trim(Reader("Observaciones")),
                                  Reader("TipoReparto")
                                  )

                    iReg = iReg + 1

                    ' The totals add the raw values from the reader, not the text shown in the
                    ' grid.
                    Totcantidad += Reader("Cantidad")
                    Totlitros += Reader("Litros")


                End While
            End If

            ' The totals row is added even when the query returns nothing; it then shows 0.00 for
            ' quantity and litres. iReg counts only data rows, so the title excludes this row.
            Grid.Rows.Add()
            Grid.Rows(Grid.Rows.Count - 1).Cells("Col_deCantidad").Value = FormatNumber(Totcantidad, 2)
            Grid.Rows(Grid.Rows.Count - 1).Cells("col_delitros").Value = FormatNumber(Totlitros, 2)

            Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
            Me.Text = My.Application.Info.ProductName & " (" & iReg & ") Registros Encontrados "
        Finally
            If Reader IsNot Nothing Then Reader.Close()
            miBackWorker.CancelarModal()

            cmdRefrescar.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Exports the grid as shown, including the yellow totals row.
    ''' </summary>
    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbQuestion + vbYesNo, "Exportar a Excel") <> vbYes Then
            Exit Sub

        End If

        Cursor = Cursors.WaitCursor
        Exporta_a_Excel(Grid)
        Cursor = Cursors.Default
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click

        ' Reset is the Visual Basic FileSystem call that closes files opened with FileOpen.
        Reset()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears any text that is not numeric, so the box holds only a number or nothing. The clearing
    ''' re-fires this handler, and the blank text then passes.
    ''' </summary>
    Private Sub txtCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCliente.TextChanged
        If Not IsNumeric(txtCliente.Text) And Trim(txtCliente.Text) <> "" Then txtCliente.Text = ""
    End Sub
    Private Sub TxtCliente_GotFocus(sender As Object, e As EventArgs) Handles txtCliente.GotFocus
        pubResalta(txtCliente)
    End Sub
    Private Sub TxtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown

        ' Enter pads the number to four digits ("42" becomes "0042"), looks up the customer and
        ' shows the name from Glb_NombreCliente.
        If IsNumeric(txtCliente.Text) And e.KeyCode = Keys.Enter And IsNumeric(txtCliente.Text) Then

            txtCliente.Text = String.Format("{0:0000}", CInt(txtCliente.Text))
            CLI_SP_TraerDatosxCliente(RTrim(txtCliente.Text))
            txtNombreCliente.Text = Glb_NombreCliente
            BtnBuscarCliente.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Marks Enter as handled so its character does not reach the box; KeyDown has already acted on
    ''' it.
    ''' </summary>
    Private Sub TxtCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCliente.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Non-numeric text becomes "000000" before the lookup. The number is then padded to six digits
    ''' ("42" becomes "000042"); the extra "CLIENTE" argument has no placeholder in the format.
    ''' </summary>
    Private Sub TxtCliente_LostFocus(sender As Object, e As EventArgs) Handles txtCliente.LostFocus
        If Not IsNumeric(txtCliente.Text) Then
            txtCliente.Text = "000000"
        End If

        CLI_SP_TraerDatosxCliente(RTrim(txtCliente.Text))

        txtNombreCliente.Text = Glb_NombreCliente

        txtCliente.Text = String.Format("{0:000000}", CInt(txtCliente.Text), "CLIENTE")


    End Sub

    ''' <summary>
    ''' The dialog is modal, so the globals are read after it closes. Any error is ignored, and a
    ''' non-numeric id is cleared by txtCliente_TextChanged.
    ''' </summary>
    Private Sub BtnBuscarCliente_Click(sender As Object, e As EventArgs) Handles BtnBuscarCliente.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        txtCliente.Text = Glb_IdCliente
        txtNombreCliente.Text = Glb_NombreCliente

        cmdRefrescar.Focus()
    End Sub

    ''' <summary>
    ''' Builds and shows the invoice report for the grid's current row, keyed on its Movimiento
    ''' cell. Each reader row becomes one line of dtRptCFDI_Factura. Any runtime error, including
    ''' having no current row, jumps to errbtn, which closes the reader and shows the message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error GoTo errbtn
        Dim iRow As Integer
        Dim rdvtas As SqlDataReader = Nothing

        Dim filadatase As DataRow
        Dim frm As FrmReporte

        Dim Vendedor As String = ""

        iRow = Grid.CurrentRow.Index

        Cursor.Current = Cursors.WaitCursor

        ' The wait cursor is set before this check, so exiting here leaves it as Cursor.Current.
        If Not (iRow >= 0) Then Exit Sub


        rdvtas = SP_ReporteCFDI_33_A(Grid.Rows(iRow).Cells("ColMovimiento").Value)

        dtRptCFDI_Factura.Rows.Clear()
        While rdvtas.Read()


            filadatase = dtRptCFDI_Factura.NewRow


            filadatase("uuid") = rdvtas("uuid").ToString
            filadatase("fechatimbrado") = rdvtas("fechatimbrado").ToString
            filadatase("sellocfd") = rdvtas("sellocfd").ToString
            filadatase("sellosat") = rdvtas("sellosat").ToString
            filadatase("nocertificado") = rdvtas("nocertificado").ToString
            filadatase("nocertificadosat") = rdvtas("nocertificadosat").ToString
            filadatase("cadenasat") = rdvtas("cadenasat").ToString
            filadatase("nombreempresa") = rdvtas("nombreempresa").ToString
            filadatase("detalle1") = rdvtas("detalle1").ToString
            filadatase("telefonoempresa") = rdvtas("telefonoempresa").ToString
            filadatase("detalle2") = RTrim(rdvtas("detalle2").ToString)
            filadatase("rfcempresa") = rdvtas("rfcempresa").ToString
            filadatase("lugarexpedicion") = rdvtas("lugarexpedicion").ToString
            filadatase("regimenfiscal") = rdvtas("regimenfiscal").ToString
            filadatase("usocfdi") = rdvtas("usocfdi").ToString
            filadatase("metodopago") = rdvtas("metodopago").ToString
            filadatase("formapago") = rdvtas("formapago").ToString
            filadatase("noctapago") = rdvtas("noctapago").ToString
            filadatase("moneda") = rdvtas("moneda").ToString
            filadatase("tcambio") = rdvtas("tcambio").ToString
            filadatase("observaciones") = rdvtas("observaciones").ToString
            filadatase("tipodocto") = rdvtas("tipodocto").ToString
            filadatase("seriefiscal") = rdvtas("seriefiscal").ToString
            filadatase("folio") = rdvtas("folio").ToString
            filadatase("fecha") = Format(rdvtas("fecha"), "dd/MM/yyyy HH:mm:ss")
            filadatase("movimiento") = rdvtas("movimiento").ToString
            filadatase("id_cliente") = rdvtas("id_cliente").ToString
            filadatase("nombre") = rdvtas("nombre").ToString
            filadatase("rfc") = rdvtas("rfc").ToString
            filadatase("direccion") = rdvtas("direccion").ToString
            filadatase("entrecalles") = rdvtas("entrecalles").ToString
            filadatase("colonia") = rdvtas("colonia").ToString
            filadatase("ciudad") = rdvtas("ciudad").ToString
            filadatase("edo") = rdvtas("edo").ToString
            filadatase("pais") = rdvtas("pais").ToString
            filadatase("cp") = rdvtas("cp").ToString
            filadatase("tipocredito") = rdvtas("tipocredito").ToString
            filadatase("plazo") = rdvtas("plazo").ToString
            filadatase("fechavence") = Format(rdvtas("fechavence"), "dd/MM/yyyy HH:mm:ss")
            filadatase("concepto") = rdvtas("concepto").ToString
            filadatase("id_vendedor") = rdvtas("id_vendedor").ToString
            filadatase("nombrevendedor") = rdvtas("nombrevendedor").ToString
            filadatase("emailvendedor") = rdvtas("emailvendedor").ToString
            filadatase("c_claveprodserv") = rdvtas("c_claveprodserv").ToString
            filadatase("c_claveunidad") = rdvtas("c_claveunidad").ToString
            filadatase("articulo") = rdvtas("articulo").ToString
            filadatase("descripcion") = rdvtas("descripcion").ToString
            filadatase("unidadvta") = rdvtas("unidadvta").ToString
            filadatase("cantidad") = rdvtas("cantidad").ToString
            filadatase("precioventa") = rdvtas("precioventa").ToString
            filadatase("importeart") = rdvtas("importeart").ToString
            filadatase("ivaart") = rdvtas("ivaart").ToString


            filadatase("impuesto") = rdvtas("impuesto").ToString
            filadatase("impuestoart") = rdvtas("impuestoart").ToString
            filadatase("descuentoart") = rdvtas("descuentoart").ToString


            filadatase("subtotalart") = rdvtas("subtotalart").ToString
            filadatase("subtotal") = rdvtas("subtotal").ToString
            filadatase("impuestos") = rdvtas("impuestos").ToString
            filadatase("descuentos") = rdvtas("descuentos").ToString
            filadatase("total") = rdvtas("total").ToString

            filadatase("renglones") = rdvtas("renglones").ToString
            filadatase("caso") = rdvtas("caso").ToString
            filadatase("serviciotaller") = rdvtas("serviciotaller").ToString
            filadatase("mecanico") = rdvtas("mecanico").ToString
            filadatase("Cfdi_TipoRelacion") = rdvtas("Cfdi_TipoRelacion").ToString
            ' The report column is named CFDI_Rel while the reader column is CFDI_Relacionados.
            filadatase("CFDI_Rel") = rdvtas("CFDI_Relacionados").ToString

            ' Vendedor is taken from the first row whose Mecanico is not blank and is reused for
            ' every later row. DataTable column lookup ignores case, so this overwrites the
            ' "mecanico" value set above, and "Caso" likewise replaces "caso" with the raw value.
            If Len(Trim(Vendedor)) <= 0 Then
                Vendedor = rdvtas("Mecanico").ToString
            End If

            filadatase("Mecanico") = Vendedor
            filadatase("Caso") = rdvtas("Caso")

            Dim Dato = ""
            Dim DatoEnv As String = ""

            ' The amount in words is built from the invoice total and the row's c_Moneda currency
            ' code.
            DatoEnv = NumeroaPesos(rdvtas("total"), rdvtas("c_Moneda").ToString)

            filadatase("ImporteconLetra") = DatoEnv.Trim()

            ' ---------------------------SECCION PARA GENERAR  QR
            Dato = rdvtas("cbb").ToString

            ' The QR image passes through the form's imgQR picture box and is stored as bytes in
            ' the "qr" column. The picture box is left showing the last row's code.
            imgQR.Image = GeneraQR(Dato)

            filadatase("qr") = imgToByteConverter(imgQR.Image)

            dtRptCFDI_Factura.Rows.Add(filadatase)


        End While
        rdvtas.Close()

        frm = New FrmReporte
        ' The report file is read from
        ' GlbRutaAccesoReportes\Glb_Modulo\CFDI33_A_<Glb_Prefijo_Reporte>.rpt. The shared Reporte
        ' object is reloaded each time, and the viewer opens maximized and non-modal.
        NombreReporteCrystal = "CFDI33_A_" & Glb_Prefijo_Reporte & ".rpt"
        Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
        Reporte.SetDataSource(dtRptCFDI_Factura)
        frm.Visor.ReportSource = Reporte
        frm.WindowState = FormWindowState.Maximized
        frm.Show()
        Exit Sub

errbtn:
        If rdvtas IsNot Nothing Then rdvtas.Close()
        MsgBox(Err.Description, vbCritical + vbOKOnly, "Error al intentar generar el reporte")

    End Sub
    ''' <summary>
    ''' All column comparisons during sorting are handled by OrdenaGrid.
    ''' </summary>
    Private Sub Grid_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles Grid.SortCompare
        OrdenaGrid(sender, e)
    End Sub
    ''' <summary>
    ''' Not guarded by aminlb. When the list handler syncs this box, the selection is already all or
    ''' none, so selecting all or clearing it changes nothing.
    ''' </summary>
    Private Sub ChkSegmentos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSegmentos.CheckedChanged
        If ChkSegmentos.Checked Then
            VOficina.seleccionarTodo(lbSegmentos)
        Else
            lbSegmentos.ClearSelected()
        End If

    End Sub
    Private Sub ChkCanales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCanales.CheckedChanged
        If ChkCanales.Checked Then
            VOficina.seleccionarTodo(lbCanales)
        Else
            lbCanales.ClearSelected()
        End If
    End Sub
    ''' <summary>
    ''' Skipped while a list handler is syncing the box. Otherwise it selects or clears every zone,
    ''' which refills the branch list through lbZonas_SelectedIndexChanged.
    ''' </summary>
    Private Sub ChkZonas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkZonas.CheckedChanged
        If aminlb = True Then
            Exit Sub
        End If
        If ChkZonas.Checked Then
            VOficina.seleccionarTodo(lbZonas)
        Else
            lbZonas.ClearSelected()
        End If

        ChkSucursales.Checked = False
    End Sub
    Private Sub ChkSucursales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSucursales.CheckedChanged
        If aminlb = True Then
            Exit Sub
        End If
        If ChkSucursales.Checked Then
            VOficina.seleccionarTodo(lbSucursales)
        Else
            lbSucursales.ClearSelected()
        End If
    End Sub

    ''' <summary>
    ''' Checks the box only when every segment is selected and unchecks it when none is. A partial
    ''' selection leaves the box as it was. The table then takes the full text of each selected
    ''' item.
    ''' </summary>
    Private Sub lbSegmentos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSegmentos.SelectedIndexChanged
        If lbSegmentos.SelectedItems.Count = 0 Then
            ChkSegmentos.Checked = False
        End If

        If lbSegmentos.Items.Count = lbSegmentos.SelectedItems.Count Then
            ChkSegmentos.Checked = True
        End If

        dtVtsSegmentos.Rows.Clear()
        ValoresSelecciones(dtVtsSegmentos, Me.lbSegmentos, 0, 0)

    End Sub

    Private Sub lbCanales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbCanales.SelectedIndexChanged
        If lbCanales.SelectedItems.Count = 0 Then
            ChkCanales.Checked = False
        End If

        If lbCanales.Items.Count = lbCanales.SelectedItems.Count Then
            ChkCanales.Checked = True
        End If

        dtVtsCanales.Rows.Clear()

        ValoresSelecciones(dtVtsCanales, Me.lbCanales, 0, 0)

    End Sub

    ''' <summary>
    ''' Same cascade as the region handler, one level down. The first two characters of each
    ''' selected zone become its code, and the branch list is refilled for those zones.
    ''' </summary>
    Private Sub lbZonas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbZonas.SelectedIndexChanged


        aminlb = True

        ChkZonas.Checked = False

        If lbZonas.SelectedItems.Count = 0 Then
            ChkZonas.Checked = False
        End If

        If lbZonas.Items.Count = lbZonas.SelectedItems.Count Then
            ChkZonas.Checked = True
        End If

        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()

        ValoresSelecciones(dtVtsZonas, Me.lbZonas, 0, 2)
        RellenarListaSucursales(Me.lbSucursales, dtVtsZonas, Nothing)

        aminlb = False

        ChkSucursales.Checked = False

    End Sub
    ''' <summary>
    ''' Only this handler fills the branch table that RellenaGrid requires. Each selected branch is
    ''' stored as its full item text.
    ''' </summary>
    Private Sub lbSucursales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSucursales.SelectedIndexChanged
        aminlb = True

        ChkSucursales.Checked = False
        If lbSucursales.SelectedItems.Count = 0 Then
            ChkSucursales.Checked = False
        End If

        If lbSucursales.Items.Count = lbSucursales.SelectedItems.Count Then
            ChkSucursales.Checked = True
        End If

        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsSucursales, Me.lbSucursales, 0, 0)
        aminlb = False
    End Sub
End Class
