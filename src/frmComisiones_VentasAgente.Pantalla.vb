' Sets up the commissions-by-agent screen. It has a main grid dgGral, a separate one-row grid
' GridHeader that sits above it as grouped column headings, a detail grid, and region, zone and
' employee list boxes with "select all" checkboxes. On load the grids are formatted, the header
' widths are matched to dgGral's columns, and the selection tables are created before the lists
' are filled and selected. Each list's SelectedIndexChanged handler rebuilds its DataTable of
' selected prefixes, and the region handler also refills zones and employees. The shared aminlb
' flag keeps checkbox and list handlers from triggering each other.
Imports Microsoft.VisualBasic.ApplicationServices
Imports renmeRa.Conexiones
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb

Partial Public Class frmComisiones_VentasAgente
    Inherits System.Windows.Forms.Form

    Private _modalInicio As New frm_modalCargando
    ''' <summary>
    ''' Wraps the Excel export in a loading modal started with IniciarModal and closed with
    ''' CancelarModal.
    ''' </summary>
    Private miBackWorker As New miBackWorker
    Private cpbGral As New CircularProgressBar()
    Dim dtObjPorSucursal As New DataTable("dtObjPorSucursal")

    Public Sub New()
        Try
            InitializeComponent()
            ' Double buffering on the form and on the large grid reduces flicker when many cells
            ' repaint.
            Me.DoubleBuffered = True
            SetDoubleBuffered(dgGral)
        Catch ex As Exception
            ' Errors are shown instead of rethrown, so the form is still created even if setup
            ' partly fails.
            MessageBox.Show("Error en New(): " & ex.Message & vbCrLf &
                            "Inner: " & If(ex.InnerException?.Message, "Sin inner"))
        End Try
    End Sub

    Private Sub SetDoubleBuffered(ctrl As Control)
        ' DoubleBuffered is a protected member of Control, so it can only be reached through
        ' reflection with the NonPublic flag. If the lookup returns Nothing, the control is left
        ' as it is.
        Dim prop As System.Reflection.PropertyInfo = ctrl.GetType().GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        If prop IsNot Nothing Then
            prop.SetValue(ctrl, True, Nothing)
        End If
    End Sub

    Private Sub frmComisiones_VentasAgente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.pnlCabeceraGrid.Height = 40
        Try
            'grid
            FormateaGrid()
            ' Formatting runs first, and the grouped header then reads the final dgGral column
            ' widths.
            ConfigurarEncabezadoAgrupado()

            opc = 1
            ' Commission percentage labels start at zero until data is loaded.
            PorcComCP.Text = "0 %"
            PorcComCC.Text = "0 %"
            PorcComCA.Text = "0 %"

            CambioTab(1)
            ' These four tables must exist before any list selection changes, because the list
            ' handlers clear and refill them.
            dtVtsRegiones = New DataTable("dtVtsRegiones")
            Call VOficina.CrearDtTempString(dtVtsRegiones)
            dtVtsZonas = New DataTable("dtVtsZonas")
            Call VOficina.CrearDtTempString(dtVtsZonas)
            dtVtsSucursales = New DataTable("dtVtsSucursales")
            Call VOficina.CrearDtTempString(dtVtsSucursales)
            dtVtsEmpleados = New DataTable("dtVtsEmpleados")
            Call VOficina.CrearDtTempString(dtVtsEmpleados)
            ' Selecting every region goes through lbRegion_SelectedIndexChanged. That handler
            ' fills the zone and employee lists, which are then selected in full on the next
            ' lines.
            RellenarListaRegiones(lbRegion, Nothing)
            VOficina.seleccionarTodo(lbRegion)
            VOficina.seleccionarTodo(lbZonas)
            VOficina.seleccionarTodo(lbEmpleados)
            CargarFechas()
        Catch ex As Exception
            MessageBox.Show("Error en New(): " & ex.Message & vbCrLf &
                            "Inner: " & If(ex.InnerException?.Message, "Sin inner"))
        End Try


    End Sub
    Private Sub CargarFechas()
        Dim Anio, Mes, AnioInicial As Integer
        Anio = Year(Date.Now)
        ' Mes is the previous month, and the index below subtracts one more. In March the index is
        ' 1; in January it is 11, December of the previous year.
        Mes = Month(Date.Now.AddMonths(-1))
        AnioInicial = 2023
        ' Fills the year combo from the starting year up to the current year, inclusive.
        Do While (AnioInicial <= Anio)
            cmb_Ejercicio_Obj.Items.Add(AnioInicial.ToString)
            AnioInicial = AnioInicial + 1
        Loop

        cmb_Perido_Obj.SelectedIndex = (Mes - 1)
        ' The year shown is the year of the previous month. In January it is last year, which is
        ' in the list as long as it is not before the starting year.
        cmb_Ejercicio_Obj.Text = Year(Date.Now.AddMonths(-1)).ToString
    End Sub
    Private Sub ConfigurarEncabezadoAgrupado()
        ' The widths below read dgGral columns 0 to 17 by index, so fewer than 18 columns would
        ' fail. In that case the header is left unchanged.
        If dgGral Is Nothing OrElse dgGral.Columns.Count < 18 Then Exit Sub

        Dim dg = Me.dgGral

        ' Agregar 1 filas al encabezado
        If GridHeader.Rows.Count = 0 Then
            ' A row is added only when none exists, so calling this again does not stack header
            ' rows.
            GridHeader.Rows.Add()
        End If

        ' Formato general con negritas
        Dim estiloBold As New DataGridViewCellStyle()
        estiloBold.Font = New System.Drawing.Font(GridHeader.DefaultCellStyle.Font.FontFamily, GridHeader.DefaultCellStyle.Font.Size, FontStyle.Bold)
        estiloBold.ForeColor = Color.Blue
        estiloBold.Alignment = DataGridViewContentAlignment.MiddleCenter

        GridHeader.Rows(0).DefaultCellStyle = estiloBold

        'En Blanco
        Dim anchoTotal As Integer = dg.Columns(0).Width + dg.Columns(1).Width
        ' Each heading cell is as wide as the dgGral columns it covers, so the groups line up.
        ' Columns 0–1 have a blank heading, 2–5 are Totales, 6–9 are Cuentas Propias, 10–13 are
        ' Cuentas Captadas and 14–17 are Cuentas Asignadas.
        ColEnBlanco.Width = anchoTotal
        ColEnBlanco.Visible = True
        GridHeader.Rows(0).Cells("ColEnBlanco").Value = " "

        GridHeader.Rows(0).Cells("ColEnBlanco").Style.BackColor = Color.White

        ' ----- VENTAS
        anchoTotal = dg.Columns(2).Width + dg.Columns(3).Width + dg.Columns(4).Width + dg.Columns(5).Width
        ColTotales.Width = anchoTotal
        GridHeader.Rows(0).Cells("ColTotales").Value = "Totales"

        GridHeader.Rows(0).Cells("ColTotales").Style.BackColor = Color.White

        ' ----- PROPIAS
        anchoTotal = dg.Columns(6).Width + dg.Columns(7).Width + dg.Columns(8).Width + dg.Columns(9).Width
        ColCtasPropias.Width = anchoTotal
        GridHeader.Rows(0).Cells("ColCtasPropias").Value = "Cuentas Propias"

        ' Group heading colors match the cell colors FormateaGrid gives the same columns: Azure,
        ' Honeydew and AntiqueWhite.
        GridHeader.Rows(0).Cells("ColCtasPropias").Style.BackColor = Color.Azure

        ' ----- CAPTADAS
        anchoTotal = dg.Columns(10).Width + dg.Columns(11).Width + dg.Columns(12).Width + dg.Columns(13).Width
        ColCtasCaptadas.Width = anchoTotal
        GridHeader.Rows(0).Cells("ColCtasCaptadas").Value = "Cuentas Captadas"

        GridHeader.Rows(0).Cells("ColCtasCaptadas").Style.BackColor = Color.Honeydew

        ' ----- ASIGNADAS
        anchoTotal = dg.Columns(14).Width + dg.Columns(15).Width + dg.Columns(16).Width + dg.Columns(17).Width
        ColCtasAsignadas.Width = anchoTotal
        GridHeader.Rows(0).Cells("ColCtasAsignadas").Value = "Cuentas Asignadas"

        GridHeader.Rows(0).Cells("ColCtasAsignadas").Style.BackColor = Color.AntiqueWhite

        ' ----- COMISIONES
        anchoTotal = 0
        ' Retribuciones spans every column from 18 to the end. With 22 columns it covers 18 to 21,
        ' and its width is the sum of those four.
        For i As Integer = 18 To dg.Columns.Count - 1
            anchoTotal += dg.Columns(i).Width
        Next
        ColRetribuciones.Width = anchoTotal
        GridHeader.Rows(0).Cells("ColRetribuciones").Value = "Retribuciones"

        GridHeader.Rows(0).Cells("ColRetribuciones").Style.BackColor = Color.Khaki

    End Sub
    Private Sub dgGral_Scroll(sender As Object, e As ScrollEventArgs) Handles dgGral.Scroll
        ' Solo sincronizar si el scroll es horizontal
        If e.ScrollOrientation = ScrollOrientation.HorizontalScroll Then
            ' GridHeader has a single row, so only the horizontal offset needs copying to keep the
            ' headings above their columns.
            GridHeader.HorizontalScrollingOffset = dgGral.HorizontalScrollingOffset
        End If
    End Sub

    Sub FormateaGrid()
        GridHeader.ReadOnly = True
        GridHeader.MultiSelect = False
        GridHeader.EnableHeadersVisualStyles = False

        If GridHeader.Rows.Count > 0 Then
            GridHeader.Rows(0).Selected = False
        End If

        ' The passes run from general to specific, and a later pass overwrites an earlier one.
        ' Every column except Nombre and Posicion first gets "0.##", for example 3.456 shows as
        ' 3.46 and 3.0 as 3. Amount and retribution columns then become currency, and volume
        ' columns become N2.
        For Each column As DataGridViewColumn In dgGral.Columns
            If column.Name <> "Nombre" And
                column.Name <> "Posicion" Then
                column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                column.DefaultCellStyle.Format = "0.##"
            End If
        Next

        For Each column As DataGridViewColumn In dgGral.Columns
            If column.Name = "ImporteVtaTotal" Or
                column.Name = "ImporteCobTotal" Or
                column.Name = "CtaPropia_ImporteVta" Or
                column.Name = "CtaPropia_ImporteCob" Or
                column.Name = "CtaCaptada_ImporteVta" Or
                column.Name = "CtaCaptada_ImporteCob" Or
                column.Name = "CtaAsignada_ImporteVta" Or
                column.Name = "CtaAsignada_ImporteCob" Or
                column.Name = "RetribucionTotal" Or
                column.Name = "RetribucionCtaPropia" Or
                column.Name = "RetribucionCtaCaptada" Or
                column.Name = "RetribucionCtaAsignada" Then
                column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                column.DefaultCellStyle.Format = "C"
            End If
        Next

        For Each column As DataGridViewColumn In dgGral.Columns
            If column.Name = "VolumenVtaTotal" Or
                column.Name = "VolumenCobTotal" Or
                column.Name = "CtaPropia_VolumenVta" Or
                column.Name = "CtaPropia_VolumenCob" Or
                column.Name = "CtaCaptada_VolumenVta" Or
                column.Name = "CtaAsignada_VolumenVta" Or
                column.Name = "CtaCaptada_VolumenCob" Or
                column.Name = "CtaAsignada_VolumenCob" Then
                column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                column.DefaultCellStyle.Format = "N2"
            End If
        Next

        ' Looking a column up by name throws if that name is missing. Here that ends Load early
        ' and goes to its error message.
        dgGral.Columns("Nombre").DefaultCellStyle.BackColor = Color.Azure
        dgGral.Columns("Posicion").DefaultCellStyle.BackColor = Color.Azure

        'Cta Propias
        dgGral.Columns("CtaPropia_VolumenVta").DefaultCellStyle.BackColor = Color.Azure
        dgGral.Columns("CtaPropia_VolumenCob").DefaultCellStyle.BackColor = Color.Azure
        dgGral.Columns("CtaPropia_ImporteVta").DefaultCellStyle.BackColor = Color.Azure
        dgGral.Columns("CtaPropia_ImporteCob").DefaultCellStyle.BackColor = Color.Azure
        dgGral.Columns("RetribucionCtaPropia").DefaultCellStyle.BackColor = Color.Azure

        'Cta Captadas
        dgGral.Columns("CtaCaptada_VolumenVta").DefaultCellStyle.BackColor = Color.Honeydew
        dgGral.Columns("CtaCaptada_VolumenCob").DefaultCellStyle.BackColor = Color.Honeydew
        dgGral.Columns("CtaCaptada_ImporteVta").DefaultCellStyle.BackColor = Color.Honeydew
        dgGral.Columns("CtaCaptada_ImporteCob").DefaultCellStyle.BackColor = Color.Honeydew
        dgGral.Columns("RetribucionCtaCaptada").DefaultCellStyle.BackColor = Color.Honeydew

        'Cta Asignadas
        dgGral.Columns("CtaAsignada_VolumenVta").DefaultCellStyle.BackColor = Color.AntiqueWhite
        dgGral.Columns("CtaAsignada_VolumenCob").DefaultCellStyle.BackColor = Color.AntiqueWhite
        dgGral.Columns("CtaAsignada_ImporteVta").DefaultCellStyle.BackColor = Color.AntiqueWhite
        dgGral.Columns("CtaAsignada_ImporteCob").DefaultCellStyle.BackColor = Color.AntiqueWhite
        dgGral.Columns("RetribucionCtaAsignada").DefaultCellStyle.BackColor = Color.AntiqueWhite

        ' Text columns of the detail grid are left-aligned, and numeric columns are right-aligned
        ' with two decimals.
        dgDetalle.Columns("Empresa").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgDetalle.Columns("Sucursal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgDetalle.Columns("IdCliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgDetalle.Columns("NombreDet").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgDetalle.Columns("TipoCuenta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        dgDetalle.Columns("VolumenLtsVenta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgDetalle.Columns("ImporteVenta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgDetalle.Columns("ImporteCobrado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgDetalle.Columns("VolumenLtsVenta").DefaultCellStyle.Format = "N2"
        dgDetalle.Columns("ImporteVenta").DefaultCellStyle.Format = "N2"
        dgDetalle.Columns("ImporteCobrado").DefaultCellStyle.Format = "N2"

    End Sub
    Private Sub CambioTab(tab As Integer)
        ' Tab 1 shows the first page and enables the query frame. Tab 2 shows the second page and
        ' disables the frame. Any other value changes nothing.
        Select Case tab
            Case 1
                iSelectTab = 1
                SSTab.SelectedIndex = 0
                TabPage2.Text = ""
                FrameConsultas.Enabled = True
                Exit Sub
            Case 2
                iSelectTab = 1
                SSTab.SelectedIndex = 1
                FrameConsultas.Enabled = False
                Exit Sub
        End Select

    End Sub
    Private Sub btn_Salir_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click
        ' Export is offered only when the grid has rows.
        If Me.dgGral.Rows.Count > 0 Then

            If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbQuestion + vbYesNo, "Exportar a Excel") = vbYes Then
                ' If the export fails, the handler below still closes the loading modal and shows
                ' the error.
                On Error GoTo ManejaError
                miBackWorker.IniciarModal(2)
                Exporta_a_Excel(Me.dgGral)
                miBackWorker.CancelarModal()
            End If
            ' Exits before the label so the normal path does not run the error handler.
            Exit Sub
ManejaError:
            miBackWorker.CancelarModal()
            MsgBox(Err.Description, , "Error ( Exportar a Excel )")

        End If
    End Sub

    ''' <summary>
    ''' Set to True while a list handler updates its checkbox in code. The checkbox handlers then
    ''' skip selecting or clearing the list, which would otherwise fire the list handler again.
    ''' </summary>
    Dim aminlb As Boolean = False
    Private Sub lbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedIndexChanged
        aminlb = True
        ChkRegiones.Checked = False
        If Me.lbRegion.SelectedItems.Count = 0 Then
            ChkRegiones.Checked = False
        End If
        ' The checkbox shows as checked only when every item is selected. An empty list also
        ' counts, since both counts are zero.
        If Me.lbRegion.Items.Count = Me.lbRegion.SelectedItems.Count Then
            ChkRegiones.Checked = True

        End If
        ' Branch and zone tables are cleared because they depend on the regions chosen.
        dtVtsRegiones.Rows.Clear()
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()

        ' Only the first two characters of each selected region are stored.
        ValoresSelecciones(dtVtsRegiones, Me.lbRegion, 0, 2)

        ' Zones and employees are rebuilt from the new regions. The zone table is then refilled
        ' from whatever the refilled zone list has selected.
        RellenarListaZonas(lbZonas, dtVtsRegiones, Nothing)

        RellenarListaVendedoresxRegion(lbEmpleados, dtVtsRegiones)
        ValoresSelecciones(dtVtsZonas, Me.lbZonas, 0, 2)

        aminlb = False
        ' This runs after aminlb is back to False. If ChkZonas was checked, its handler clears the
        ' zone list selection, and lbZonas_SelectedIndexChanged then empties the zone table.
        ChkZonas.Checked = False
    End Sub
    Private Sub lbEmpleados_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbEmpleados.SelectedIndexChanged
        aminlb = True
        chkEmpleados.Checked = False
        If Me.lbEmpleados.SelectedItems.Count = 0 Then
            chkEmpleados.Checked = False
        End If
        If Me.lbEmpleados.Items.Count = Me.lbEmpleados.SelectedItems.Count Then
            chkEmpleados.Checked = True
        End If
        dtVtsEmpleados.Rows.Clear()
        ' Employees keep the first four characters of each selected item.
        ValoresSelecciones(dtVtsEmpleados, Me.lbEmpleados, 0, 4)
        aminlb = False
    End Sub
    Private Function ValoresSelecciones(dt As DataTable, lista As ListBox, opt As Integer, Optional nLen As Integer = 0) As Boolean
        Dim bSeleccion As Boolean = False
        ' Each selected item adds one row. With opt 0 and nLen 2, an item like "03 Norte" stores
        ' "03". Mid returns the whole string when the item is shorter than nLen. Any other opt
        ' adds a row with no valor set.
        For Each item As String In lista.SelectedItems
            RowTemDetalle = dt.NewRow
            If opt = 0 Then 'valor
                If nLen > 0 Then
                    RowTemDetalle("valor") = Mid(item, 1, nLen)
                Else
                    RowTemDetalle("valor") = item
                End If
            End If
            dt.Rows.Add(RowTemDetalle)
            bSeleccion = True
        Next
        ' True when at least one item was selected.
        ValoresSelecciones = bSeleccion
    End Function
    Private Sub ChkRegiones_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRegiones.CheckedChanged
        ' Acts only on user clicks. Checking selects every region and unchecking clears them.
        ' Either way the zone checkbox is reset, since zones depend on regions.
        If aminlb = False Then
            If Me.ChkRegiones.Checked = True Then
                seleccionarTodo(lbRegion)
            Else
                Me.lbRegion.ClearSelected()
            End If
            ChkZonas.Checked = False

        End If
    End Sub
    Private Sub ChkZonas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkZonas.CheckedChanged
        If aminlb = False Then
            If Me.ChkZonas.Checked = True Then
                ' Selecting or clearing zones fires lbZonas_SelectedIndexChanged, which rebuilds
                ' dtVtsZonas.
                seleccionarTodo(lbZonas)
            Else
                Me.lbZonas.ClearSelected()
            End If

        End If
    End Sub

    Private Sub ChkSucursales_CheckedChanged(sender As Object, e As EventArgs)
        If aminlb = False Then

        End If
    End Sub
    Private Sub lbZonas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbZonas.SelectedIndexChanged
        aminlb = True
        ChkZonas.Checked = False
        If Me.lbZonas.SelectedItems.Count = 0 Then
            ChkZonas.Checked = False
        End If
        If Me.lbZonas.Items.Count = Me.lbZonas.SelectedItems.Count Then
            ChkZonas.Checked = True

        End If
        dtVtsZonas.Rows.Clear()
        ' Branch rows are cleared whenever the zone choice changes.
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsZonas, Me.lbZonas, 0, 2)

        aminlb = False
    End Sub

    Private Sub ChkRegiones_ChangeUICues(sender As Object, e As System.Windows.Forms.UICuesEventArgs) Handles ChkRegiones.ChangeUICues

    End Sub

    Private Sub chkEmpleados_CheckedChanged(sender As Object, e As EventArgs) Handles chkEmpleados.CheckedChanged
        If aminlb = False Then
            ' User clicks select or clear every employee. When a list handler changes the
            ' checkbox, aminlb skips this.
            If chkEmpleados.Checked = True Then
                seleccionarTodo(lbEmpleados)
            Else
                lbEmpleados.ClearSelected()
            End If
        End If
    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        ' Loading happens only on this button. Changing the lists or dates alone does not reload
        ' the grid.
        Call CargarDatos()
    End Sub
End Class
