' Shows a per-employee commission dashboard for one month and year, driven by KPI compliance
' percentages. The region, zone and employee list boxes are mirrored into the dtVts* tables by
' ValoresSelecciones, and the aminlb flag keeps the "select all" checkboxes and the lists from
' re-triggering each other. Refresh runs CargarDatos, which reads the KPI rows and adds up seven
' percentages into one score per employee. That score picks a multiplier for ComisionTotal, and
' the results fill dgGral. CargarDatos_ventas then binds a second result set to DatagridData, and
' the summary boxes are totalled from that grid, so it must load first. Double-clicking a row
' opens the detail modal for that employee.
Imports System.Data.OleDb
Imports renmeRa.Conexiones

Public Class frmComisiones_KpiDash
    Dim _modalInicio As New frm_modalCargando
    Dim opc As Integer
    ''' <summary>
    ''' These tables hold the selected codes for each filter list, one row per selected item in
    ''' column "valor". They are rebuilt on every selection change, and dtVtsEmpleados is the table
    ''' both stored-procedure calls receive.
    ''' </summary>
    Dim dtVtsRegiones As DataTable
    Dim dtVtsZonas As DataTable
    Dim dtVtsSucursales As DataTable
    Dim dtVtsEmpleados As DataTable
    ''' <summary>
    ''' Opens the loading window with IniciarModal(2) and closes it with CancelarModal around each
    ''' long operation.
    ''' </summary>
    Private miBackWorker As New miBackWorker
    Dim totalRow As DataGridViewRow = Nothing
    Dim totalEficienciaGral As Double
    Dim totalEficienciaCredito As Double
    Dim cpbGral As New CircularProgressBar
    Dim dtObjPorSucursal As New DataTable("dtObjPorSucursal")
    Private iSelectTab As Integer
    ''' <summary>
    ''' Set to True while a list's SelectedIndexChanged handler updates its checkbox, so the
    ''' checkbox handlers skip their select-all or clear-all work and do not change the list
    ''' selection back.
    ''' </summary>
    Dim aminlb As Boolean = False
    Dim RowTemDetalle As DataRow
    ''' <summary>
    ''' Turns dgGral into an Excel table when the user exports.
    ''' </summary>
    Dim clase_FormatosExcel As New clase_FormatosExcel

    ''' <summary>
    ''' Double buffering on the form and on dgGral reduces flicker when the frozen columns and the
    ''' painted header redraw. Errors are shown in a message box rather than thrown to the caller.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Me.DoubleBuffered = True
            SetDoubleBuffered(dgGral)
        Catch ex As Exception
            MessageBox.Show("Error en New(): " & ex.Message & vbCrLf & "Inner: " & If(ex.InnerException?.Message, "Sin inner"))
        End Try
    End Sub

    Private Sub SetDoubleBuffered(ctrl As Control)
        ' DoubleBuffered is a protected member of Control, so it can only be set through
        ' reflection with NonPublic; if the property is not found, the control is left unchanged.
        Dim dbProp = ctrl.GetType().GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        If dbProp IsNot Nothing Then dbProp.SetValue(ctrl, True, Nothing)
    End Sub

    ''' <summary>
    ''' Sets up the grid, the filter tables, the lists and the period defaults, catching and
    ''' displaying any error.
    ''' </summary>
    Private Sub frmComisiones_KpiDash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pnlCabeceraGrid.Height = 40
        Try
            opc = 1

            ' In a DataGridView, freezing a column also freezes every column to its left, so
            ' columns 0 to 2 stay visible while scrolling horizontally.
            dgGral.Columns(1).Frozen = True
            dgGral.Columns(2).Frozen = True

            pnlCabeceraGrid.Invalidate() '' Forzar el redibujo del panel de cabecera
            CambioTab(1)

            ' The four tables must exist before the lists are filled and selected, because
            ' selecting items raises the SelectedIndexChanged handlers, which clear and fill these
            ' tables.
            dtVtsRegiones = New DataTable("dtVtsRegiones")
            CrearDtTempString(dtVtsRegiones)

            dtVtsZonas = New DataTable("dtVtsZonas")
            CrearDtTempString(dtVtsZonas)

            dtVtsSucursales = New DataTable("dtVtsSucursales")
            CrearDtTempString(dtVtsSucursales)

            dtVtsEmpleados = New DataTable("dtVtsEmpleados")
            CrearDtTempString(dtVtsEmpleados)

            Conexiones.RellenarListaRegiones(lbRegion, Nothing)

            ' Selecting all regions first cascades through lbRegion_SelectedIndexChanged into the
            ' zone and employee lists, so by the end of load every employee is selected and
            ' dtVtsEmpleados is filled.
            seleccionarTodo(lbRegion)
            seleccionarTodo(lbZonas)
            seleccionarTodo(lbEmpleados)

            CargarFechas()

            AgregaCircularBar()
        Catch ex As Exception
            MessageBox.Show("Error en New(): " & ex.Message & vbCrLf & "Inner: " & If(ex.InnerException?.Message, "Sin inner"))
        End Try
    End Sub
    ''' <summary>
    ''' Defaults to the previous month: in March mes is 2, which selects index 1, "Febrero". In
    ''' January it selects "Diciembre" of the previous year.
    ''' </summary>
    Private Sub CargarFechas()
        Dim year As Integer = Date.Now.Year
        Dim mes As Integer = Date.Now.AddMonths(-1).Month

        ' The year combo lists every year from 2023 up to and including the current one.
        For x = 2023 To year
            cmb_Ejercicio_Obj.Items.Add(x.ToString)
        Next
        cmb_Perido_Obj.SelectedIndex = mes - 1
        cmb_Ejercicio_Obj.Text = Date.Now.AddMonths(-1).Year.ToString

    End Sub

    Sub AgregaCircularBar()
    End Sub

    ''' <summary>
    ''' The header panel is drawn over the grid, so it is repainted on each scroll to follow the
    ''' grid's new horizontal position.
    ''' </summary>
    Private Sub dgGral_Scroll(sender As Object, e As ScrollEventArgs) Handles dgGral.Scroll
        pnlCabeceraGrid.Invalidate()
    End Sub

    ''' <summary>
    ''' Formatting runs in three passes, and later passes override earlier ones. Every column except
    ''' Nombre and Posicion first gets "0.##", then amount columns switch to currency "C" and volume
    ''' columns to "N2". Each column named below must exist in dgGral, because a missing name
    ''' returns no column.
    ''' </summary>
    Public Sub FormateaGrid()
        For Each columna As DataGridViewColumn In dgGral.Columns
            If columna.Name <> "Nombre" And columna.Name <> "Posicion" Then
                columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                columna.DefaultCellStyle.Format = "0.##"
            End If
        Next


        For Each columna As DataGridViewColumn In dgGral.Columns
            If columna.Name = "ImporteVtaTotal" Or columna.Name = "ImporteCobTotal" Or columna.Name = "CtaPropia_ImporteVta" Or columna.Name = "CtaPropia_ImporteCob" Or columna.Name = "CtaCaptada_ImporteVta" Or columna.Name = "CtaCaptada_ImporteCob" Or columna.Name = "CtaAsignada_ImporteVta" Or columna.Name = "CtaAsignada_ImporteCob" Or columna.Name = "RetribucionTotal" Or columna.Name = "RetribucionCtaPropia" Or columna.Name = "RetribucionCtaCaptada" Or columna.Name = "RetribucionCtaAsignada" Then
                columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                columna.DefaultCellStyle.Format = "C"
            End If
        Next

        For Each columna As DataGridViewColumn In dgGral.Columns
            If columna.Name = "VolumenVtaTotal" Or columna.Name = "VolumenCobTotal" Or columna.Name = "CtaPropia_VolumenVta" Or columna.Name = "CtaPropia_VolumenCob" Or columna.Name = "CtaCaptada_VolumenVta" Or columna.Name = "CtaAsignada_VolumenVta" Or columna.Name = "CtaCaptada_VolumenCob" Or columna.Name = "CtaAsignada_VolumenCob" Then
                columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                columna.DefaultCellStyle.Format = "N2"
            End If
        Next

        ' Background colours group the columns by account type: Azure for CtaPropia, Honeydew for
        ' CtaCaptada and AntiqueWhite for CtaAsignada.
        dgGral.Columns("CtaPropia_VolumenVta").DefaultCellStyle.BackColor = System.Drawing.Color.Azure
        dgGral.Columns("CtaPropia_VolumenCob").DefaultCellStyle.BackColor = System.Drawing.Color.Azure
        dgGral.Columns("CtaPropia_ImporteVta").DefaultCellStyle.BackColor = System.Drawing.Color.Azure
        dgGral.Columns("CtaPropia_ImporteCob").DefaultCellStyle.BackColor = System.Drawing.Color.Azure
        dgGral.Columns("RetribucionCtaPropia").DefaultCellStyle.BackColor = System.Drawing.Color.Azure

        dgGral.Columns("CtaCaptada_VolumenVta").DefaultCellStyle.BackColor = System.Drawing.Color.Honeydew
        dgGral.Columns("CtaCaptada_VolumenCob").DefaultCellStyle.BackColor = System.Drawing.Color.Honeydew
        dgGral.Columns("CtaCaptada_ImporteVta").DefaultCellStyle.BackColor = System.Drawing.Color.Honeydew
        dgGral.Columns("CtaCaptada_ImporteCob").DefaultCellStyle.BackColor = System.Drawing.Color.Honeydew
        dgGral.Columns("RetribucionCtaCaptada").DefaultCellStyle.BackColor = System.Drawing.Color.Honeydew

        dgGral.Columns("CtaAsignada_VolumenVta").DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        dgGral.Columns("CtaAsignada_VolumenCob").DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        dgGral.Columns("CtaAsignada_ImporteVta").DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        dgGral.Columns("CtaAsignada_ImporteCob").DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        dgGral.Columns("RetribucionCtaAsignada").DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite

    End Sub

    ''' <summary>
    ''' Tab 1 shows the first page and enables the query filters. Tab 2 shows the second page and
    ''' disables them. Any other value changes nothing.
    ''' </summary>
    Private Sub CambioTab(ByVal tab As Integer)
        Select Case tab
            Case 1
                iSelectTab = 1
                SSTab.SelectedIndex = 0
                FrameConsultas.Enabled = True
            Case 2
                iSelectTab = 1
                SSTab.SelectedIndex = 1
                FrameConsultas.Enabled = False
        End Select
    End Sub


    Private Sub btn_Salir_Click(sender As Object, e As EventArgs)
        Dispose()
        Close()
    End Sub

    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click

        ' The export is offered only when dgGral has rows; it works on dgGral, not on
        ' DatagridData.
        If dgGral.Rows.Count > 0 Then

            If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbQuestion + vbYesNo, "Exportar a Excel") = vbYes Then
                ' On every path inside the outer If, including a "No" answer and an error,
                ' execution falls through to Finalizacion, so the modal is always closed.
                On Error GoTo Finalizacion

                miBackWorker.IniciarModal(2)

                clase_FormatosExcel.ExportarGridAExcelConFormaTabla(dgGral)

                miBackWorker.CancelarModal()
            End If
Finalizacion:
            miBackWorker.CancelarModal()
            ' Err.Number is non-zero only when the jump to Finalizacion came from an error, so a
            ' normal finish or a "No" answer shows no message.
            If Err.Number <> 0 Then MsgBox(Err.Description, , "Error ( Exportar a Excel )")
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the region selection into ChkRegiones, which ends up checked only when every region
    ''' is selected. It then rebuilds the selected regions and refills the zone and employee lists
    ''' from them, and finally records the zone selection that results.
    ''' </summary>
    Private Sub lbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedIndexChanged
        aminlb = True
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

        ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 2)
        RellenarListaZonas(lbZonas, dtVtsRegiones, Nothing)
        RellenarListaVendedoresxRegion(lbEmpleados, dtVtsRegiones)
        ValoresSelecciones(dtVtsZonas, lbZonas, 0, 2)

        aminlb = False
        ' This runs after aminlb is reset. If ChkZonas was checked, unchecking it raises
        ' ChkZonas_CheckedChanged, which clears the zone selection.
        ChkZonas.Checked = False
    End Sub
    ''' <summary>
    ''' Rebuilds dtVtsEmpleados from the current selection. That table is the one both queries read,
    ''' so an empty selection blocks the refresh.
    ''' </summary>
    Private Sub lbEmpleados_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbEmpleados.SelectedIndexChanged
        aminlb = True
        chkEmpleados.Checked = False
        If lbEmpleados.SelectedItems.Count = 0 Then
            chkEmpleados.Checked = False
        End If
        If lbEmpleados.Items.Count = lbEmpleados.SelectedItems.Count Then
            chkEmpleados.Checked = True
        End If

        dtVtsEmpleados.Rows.Clear()

        ValoresSelecciones(dtVtsEmpleados, lbEmpleados, 0, 2)
        aminlb = False
    End Sub

    ''' <summary>
    ''' Adds one row per selected item and returns True if at least one item was selected. The items
    ''' must be strings. With opt 0 and nLen above 0, only the leading run of digits is kept, so "12
    ''' - Norte" stores "12", while "Norte" has no leading digit and is stored whole. When opt is
    ''' not 0, the row is added with "valor" left unset.
    ''' </summary>
    Private Function ValoresSelecciones(dt As DataTable, lista As ListBox, opt As Integer, Optional nLen As Integer = 0) As Boolean
        Dim Row As DataRow
        Dim bRes As Boolean = False

        For Each Valor As String In lista.SelectedItems
            Row = dt.NewRow
            If opt = 0 Then
                If nLen > 0 Then
                    Dim Numero As String = ""

                    For i As Integer = 0 To Valor.Length - 1
                        If Char.IsDigit(Valor(i)) Then
                            Numero += Valor(i)
                        Else
                            Exit For
                        End If
                    Next

                    If Numero.Length > 0 Then
                        Row("valor") = Numero
                    Else
                        Row("valor") = Valor
                    End If

                Else
                    Row("valor") = Valor
                End If
            End If
            dt.Rows.Add(Row)
            bRes = True
        Next

        Return bRes
    End Function

    ''' <summary>
    ''' Acts only on a user change, not on one made by a list handler. Selecting or clearing all
    ''' regions raises lbRegion_SelectedIndexChanged, which rebuilds the tables and dependent lists.
    ''' </summary>
    Private Sub ChkRegiones_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRegiones.CheckedChanged
        If aminlb = False Then
            If ChkRegiones.Checked Then
                seleccionarTodo(lbRegion)
            Else
                lbRegion.ClearSelected()
            End If
            ChkZonas.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Selects or clears every zone when the user toggles the checkbox;
    ''' lbZonas_SelectedIndexChanged then rebuilds dtVtsZonas.
    ''' </summary>
    Private Sub ChkZonas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkZonas.CheckedChanged
        If aminlb = False Then
            If ChkZonas.Checked Then
                seleccionarTodo(lbZonas)
            Else
                lbZonas.ClearSelected()

            End If
        End If
    End Sub

    Private Sub ChkSucursales_CheckedChanged(sender As Object, e As EventArgs)
        If aminlb = False Then
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds dtVtsZonas from the zone selection and empties dtVtsSucursales; the employee list
    ''' is left unchanged.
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

        ValoresSelecciones(dtVtsZonas, lbZonas, 0, 2)

        aminlb = False
    End Sub

    ''' <summary>
    ''' Selecting or clearing all employees raises lbEmpleados_SelectedIndexChanged, which rebuilds
    ''' dtVtsEmpleados.
    ''' </summary>
    Private Sub chkEmpleados_CheckedChanged(sender As Object, e As EventArgs) Handles chkEmpleados.CheckedChanged
        If aminlb = False Then
            If chkEmpleados.Checked Then
                seleccionarTodo(lbEmpleados)
            Else
                lbEmpleados.ClearSelected()

            End If
        End If
    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        CargarDatos()
    End Sub
    ''' <summary>
    ''' Requires at least one selected employee. An empty year becomes the current year, and an
    ''' empty period becomes the current month number before NumMes converts the upper-cased month
    ''' text.
    ''' </summary>
    Sub CargarDatos()
        Dim ejercicio As Integer = 0

        If dtVtsEmpleados.Rows.Count <= 0 Then
            MsgBox("Debes especificar al menos una Empleados", vbInformation + vbOKOnly, "Atencion!!")
            Exit Sub
        End If

        If cmb_Ejercicio_Obj.Text.Length <= 0 Then
            cmb_Ejercicio_Obj.Text = Date.Now.Year
        End If
        If cmb_Perido_Obj.Text.Length <= 0 Then
            cmb_Perido_Obj.Text = Date.Now.Month
        End If

        ' Text that is not a number raises InvalidCastException here, before the loading window
        ' opens or the button is disabled.
        ejercicio = cmb_Ejercicio_Obj.Text
        Dim periodo As Integer = NumMes(UCase(cmb_Perido_Obj.Text))

        cmdRefrescar.Enabled = False
        miBackWorker.IniciarModal(2)

        Dim dr As SqlClient.SqlDataReader = Nothing
        ' The reader, the loading window and the button are released even when the query or a
        ' row fails.
        Try
            dr = COM_SPR_Comisiones_VtasPorAgente_Gral_Kpis(dtVtsEmpleados, ejercicio, periodo)
            Dim nRow As Integer = 0

            Dim totalComisionBoost As Decimal = 0
            Dim totalRetribucion As Decimal = 0
            Dim totalSueldo As Decimal = 0
            Dim PromediosCompl As New List(Of Decimal)


            ' The grid is cleared before reading, so with no rows it stays empty and the totals
            ' fall back to "0.00".
            dgGral.Rows.Clear()
            If dr.HasRows Then
                While dr.Read

                    Dim PromediosCumCom As Decimal = 0

                    Dim valAgenda As Decimal
                    Dim valCenso As Decimal
                    Dim valCtz As Decimal
                    Dim valCtrlInfo As Decimal
                    Dim valCobr As Decimal
                    Dim valPrc As Decimal
                    Dim valCaps As Decimal
                    Dim PromedioString As String

                    ' Each KPI percentage arrives as text, and the "%" sign is stripped before
                    ' parsing. A value that does not parse counts as 0 and adds nothing to the
                    ' score.
                    Dim PorcentajeAgenda As String = dr("Porcentaje Calendario").ToString.Replace("%", "").Trim
                    Dim PorcentajeCenso As String = dr("Porcentaje Censos").ToString.Replace("%", "").Trim
                    Dim PorcentajeCtrlInf As String = dr("Porcentaje Control info.").ToString.Replace("%", "").Trim
                    Dim PorcentajeCtz As String = dr("Porcentaje LitrosCotizados").ToString.Replace("%", "").Trim
                    Dim PorcentajePrecio As String = dr("Porcentaje Precios").ToString.Replace("%", "").Trim
                    Dim PorcentajeCobranza As String = dr("Porcentaje Dias Pago").ToString.Replace("%", "").Trim
                    Dim PorcentajeCapacitaciones As String = dr("Porcentaje Capacitaciones").ToString.Replace("%", "").Trim

                    If Double.TryParse(PorcentajeCtrlInf, valCtrlInfo) Then
                        PromediosCumCom += valCtrlInfo
                    Else
                        valCtrlInfo = 0
                    End If

                    If Double.TryParse(PorcentajeCobranza, valCobr) Then
                        PromediosCumCom += valCobr
                    Else
                        valCobr = 0
                    End If

                    If Double.TryParse(PorcentajeAgenda, valAgenda) Then
                        PromediosCumCom += valAgenda
                    Else
                        valAgenda = 0
                    End If

                    If Double.TryParse(PorcentajeCenso, valCenso) Then
                        PromediosCumCom += valCenso
                    Else
                        valCenso = 0
                    End If

                    If Double.TryParse(PorcentajeCtz, valCtz) Then
                        PromediosCumCom += valCtz
                    Else
                        valCtz = 0
                    End If

                    If Double.TryParse(PorcentajePrecio, valPrc) Then
                        PromediosCumCom += valPrc
                    Else
                        valPrc = 0
                    End If

                    If Double.TryParse(PorcentajeCapacitaciones, valCaps) Then
                        PromediosCumCom += valCaps
                    Else
                        valCaps = 0
                    End If

                    ' The score is the sum of the seven percentages, not their mean. CInt rounds
                    ' it for display, so 85.6 shows as "86%".
                    PromedioString = CInt(PromediosCumCom).ToString("N0") + "%"

                    Dim factor As Double = 1.0  '' maximo 2
                    Dim promedio As Decimal = PromediosCumCom
                    ' Cases are tested top-down, and the first match wins. A score of 73 gives
                    ' 1.6, 100 or more gives 2.0, and anything below 10 gives 1.0.
                    Select Case promedio
                        Case >= 100
                            factor = 2.0
                        Case >= 90 : factor = 1.85
                        Case >= 80 : factor = 1.7
                        Case >= 70 : factor = 1.6
                        Case >= 60 : factor = 1.5
                        Case >= 50 : factor = 1.4
                        Case >= 40 : factor = 1.3
                        Case >= 30 : factor = 1.2
                        Case >= 20 : factor = 1.1
                        Case >= 10 : factor = 1.05
                        Case Else : factor = 1.0
                    End Select
                    Dim ComisionBoost As Double = 0

                    ' With factor 1.6 and ComisionTotal 5,000, ComisionBoost is 8,000; adding
                    ' SueldoReal 10,000 gives Retribucion 18,000. A null ComisionTotal or
                    ' SueldoReal turns into an empty string, which Double.Parse rejects, ending
                    ' the load through Finally.
                    ComisionBoost = factor * Double.Parse(dr("ComisionTotal").ToString)
                    Dim Retribucion As Double = 0
                    Retribucion = ComisionBoost + Double.Parse(dr("SueldoReal").ToString)

                    ' Values are added by position, so their order must match dgGral's columns.
                    ' Cell 0 holds Id_Empleado, which the double-click handler reads.
                    dgGral.Rows.Add(dr("Id_Empleado"), Trim(dr("Nombre")), Trim(dr("Clasificacion")), CDbl(dr("Horas Objetivo")), CDbl(dr("Horas Mensuales")), dr("Porcentaje Calendario").ToString, CDbl(dr("Censos Objetivo")), CDbl(dr("Censos Mensuales")), dr("Porcentaje Censos").ToString,
                                    CDbl(dr("Cumplimiento Informacion Objetivo")), CDbl(dr("Cumplimiento Informacion Real")), dr("Porcentaje Control info.").ToString, CDbl(dr("LitrosCotizados Objetivo")), CDbl(dr("LitrosCotizados Mensuales")), dr("Porcentaje LitrosCotizados").ToString, CDbl(dr("Dias Objetivo")), CDbl(dr("Dias Pago Promedio")),
                                    dr("Porcentaje Dias Pago").ToString, CDbl(dr("Precios Objetivo")), CDbl(dr("Precios Mensuales")), dr("Porcentaje Precios").ToString, CDbl(dr("Cumplimiento Capacitacion Objetivo")), CDbl(dr("Cumplimiento Capacitacion Real")), dr("Porcentaje Capacitaciones").ToString, CDbl(dr("VolumenLtsCobTotal")).ToString("N2"), CDbl(dr("ImporteCobTotal")).ToString("N2"), PromedioString, factor, CDbl(dr("ComisionTotal")).ToString("N2"), ComisionBoost.ToString("N2"), CDbl(dr("SueldoReal")).ToString("N2"), Retribucion.ToString("N2"))

                    totalComisionBoost += ComisionBoost
                    totalRetribucion += Retribucion
                    PromediosCompl.Add(PromediosCumCom)
                    totalSueldo += CDbl(dr("SueldoReal"))
                    nRow += 1
                End While
                ' This must run before the CalcularTotalesTabla calls below, which read
                ' DatagridData. It also opens and closes the loading window and re-enables
                ' cmdRefrescar itself, before this method's Finally runs.
                CargarDatos_ventas()
                txtVolumenTotal.Text = CalcularTotalesTabla("VolumenLtsCobTotal").ToString("N2")
                txtImporteTotal.Text = CalcularTotalesTabla("ImporteCobTotal").ToString("N2")

                ' Despite the box names, the CtaPropia box shows the ComisionTotal sum from
                ' DatagridData, the CtaCaptada box the boosted commission total, and the
                ' CtaAsignada box the salary total.
                txtVolumenCtaPropia.Text = CalcularTotalesTabla("ComisionTotal").ToString("N2")
                txtVolumenCtaCaptada.Text = totalComisionBoost.ToString("N2")
                txtVolumenCtaAsignada.Text = totalSueldo.ToString("N2")
                RetTotal.Text = totalRetribucion.ToString("N2")

                ' The list holds one score per employee read and has at least one entry, because
                ' HasRows was true, so Average has values to work on.
                PromCumpli.Text = PromediosCompl.Average.ToString("N2") + "%"

            Else
                txtVolumenTotal.Text = "0.00"
                txtImporteTotal.Text = "0.00"
                txtVolumenCtaPropia.Text = "0.00"
                txtVolumenCtaCaptada.Text = "0.00"
                txtVolumenCtaAsignada.Text = "0.00"
                RetTotal.Text = "0.00"
                PromCumpli.Text = "0.00"

            End If
            ' nRow counts the rows added to dgGral in this load.
            Me.Text = My.Application.Info.ProductName & " (" & nRow & ") Registros Encontrados "
        Finally
            If dr IsNot Nothing Then dr.Close()
            miBackWorker.CancelarModal()
            cmdRefrescar.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Sums the cells of one DatagridData column, skipping empty and non-numeric cells. A missing
    ''' column shows a message and returns 0, so the summary box then displays 0.00.
    ''' </summary>
    Private Function CalcularTotalesTabla(col As String) As Decimal
        Dim total As Decimal = 0
        If DatagridData.Columns.Contains(col) Then
            For Each row As DataGridViewRow In DatagridData.Rows
                If row.Cells(col).Value IsNot Nothing AndAlso IsNumeric(row.Cells(col).Value) Then
                    total += Convert.ToDecimal(row.Cells(col).Value)
                End If
            Next
        Else
            MessageBox.Show($"La columna '{col}' no fue encontrada. Revisa el nombre.", "Error de Columna")
        End If
        Return total
    End Function
    ''' <summary>
    ''' Loads the second stored procedure for the same employees and period into a new DataTable
    ''' bound to DatagridData. The grid's columns come from the result set, so the names
    ''' CalcularTotalesTabla asks for must be present in it.
    ''' </summary>
    Sub CargarDatos_ventas()
        Dim ejercicio As Integer = 0

        If dtVtsEmpleados.Rows.Count <= 0 Then
            MsgBox("Debes especificar al menos una Empleados", vbInformation + vbOKOnly, "Atencion!!")
            Exit Sub
        End If

        If cmb_Ejercicio_Obj.Text.Length <= 0 Then
            cmb_Ejercicio_Obj.Text = Date.Now.Year
        End If
        If cmb_Perido_Obj.Text.Length <= 0 Then
            cmb_Perido_Obj.Text = Date.Now.Month
        End If

        ejercicio = cmb_Ejercicio_Obj.Text
        Dim periodo As Integer = NumMes(UCase(cmb_Perido_Obj.Text))

        cmdRefrescar.Enabled = False
        miBackWorker.IniciarModal(2)

        Dim dr As SqlClient.SqlDataReader = COM_SPR_Comisiones_VtasPorAgente_Gral(dtVtsEmpleados, ejercicio, periodo)
        Dim nRow As Integer = 0

        ' Rows.Clear throws on a data-bound DataGridView, so DataSource is cleared first in each
        ' branch.
        DatagridData.DataSource = Nothing
        DatagridData.Rows.Clear()

        Dim dt As New DataTable()

        If dr.HasRows Then
            dt.Load(dr)

            DatagridData.DataSource = Nothing
            DatagridData.Rows.Clear()
            DatagridData.DataSource = dt

        Else

            DatagridData.DataSource = Nothing
            DatagridData.Rows.Clear()

        End If
        dr.Close()
        cpbGral.Value = CInt(totalEficienciaGral)
        Me.Text = My.Application.Info.ProductName & " (" & nRow & ") Registros Encontrados "

        miBackWorker.CancelarModal()
        cmdRefrescar.Enabled = True
    End Sub

    ''' <summary>
    ''' Header clicks have RowIndex -1 and are ignored. The month and year passed to the modal are
    ''' read from the combos at click time, not from the last query.
    ''' </summary>
    Private Sub dgGral_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGral.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim idEmpleado = dgGral.Rows(e.RowIndex).Cells(0).Value
            Dim nuevoForm As New frmComision_modalDash
            nuevoForm.idEmpleado = CInt(idEmpleado)
            nuevoForm.Mes = Conexiones.NumMes(UCase(cmb_Perido_Obj.Text))
            nuevoForm.Anio = CInt(cmb_Ejercicio_Obj.Text)
            nuevoForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with the chosen month and year. A "Yes" shows the completion message,
    ''' and a "No" does nothing more.
    ''' </summary>
    Private Sub btn_Congelar_Click(sender As Object, e As EventArgs) Handles btn_Congelar.Click

        Dim mensaje As String = "¿Estás seguro de que deseas congelar la comision para el mes de " & cmb_Perido_Obj.Text & " del ejercicio " & cmb_Ejercicio_Obj.Text & "?" & vbCrLf &
                        "Esta acción no se puede deshacer."

        Dim titulo As String = "Confirmar Acción"
        Dim botones As MessageBoxButtons = MessageBoxButtons.YesNo
        Dim icono As MessageBoxIcon = MessageBoxIcon.Question

        ' Mostrar la ventana de confirmación
        Dim resultado As DialogResult = MessageBox.Show(mensaje, titulo, botones, icono)

        ' Verificar la respuesta del usuario
        If resultado = DialogResult.Yes Then
            MsgBox("Comisión congelada correctamente para el mes de " & cmb_Perido_Obj.Text & " del ejercicio " & cmb_Ejercicio_Obj.Text & ".", vbInformation + vbOKOnly, "Acción Completada")
        End If

    End Sub
End Class
