' Compares warehouse inventory balances with accounting balances, grouped by division, department
' and family, for one branch, year and month. On load the form styles the grid, fills the branch
' list, sets year and month to today, and builds the in-memory table. The table's columns must
' exist before RellenaGrid fills it. Refresh calls RellenaGrid, which copies the stored
' procedure's rows into the table, appends a totals row and binds the table to the grid. Clicking
' an entries cell opens the warehouse entries form, filtered by that row's keys and the current
' period.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math
Imports System.ComponentModel

Public Class FrmCompulsaAlmvsConta
    Dim Contador As Int32
    ''' <summary>
    ''' TotalUltimo is reset and then accumulated only in GeneraReporteExistencias, from UltimoCosto
    ''' times each row's Existencia.
    ''' </summary>
    Private UltimoCosto As Decimal, TotalUltimo As Decimal = 0
    Private CostoPromedio As Decimal, TotalProm As Decimal = 0
    Private TotalUltimoGen As Decimal = 0, TotalManualGen As Decimal = 0
    Private TotalPromedioGen As Decimal = 0, TotalVentaGen As Decimal = 0
    Private TotalUtilidadGen As Decimal = 0
    ''' <summary>
    ''' A single table lives as long as the form. Its columns are added once at load, and each
    ''' refresh clears its rows and refills them, so the grid stays bound to the same object.
    ''' </summary>
    Dim dtCompulsaAlmConta As New DataTable("dtCompulsaAlmConta")

    Dim RowTemp As DataRow
    ''' <summary>
    ''' Columns are looked up by their designer names, so a renamed column raises an error. The
    ''' handler then shows the message, and the styling after that column is skipped.
    ''' </summary>
    Private Sub FormateaGrid()
        On Error GoTo ManejaError

        ' Alinear Derrecha Columnas Deseadas
        Grid.Columns("ColSaldoIniAlmacen").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColSaldoFinAlmacen").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColTotalEntradas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColTotalSalidas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColSaldoIniConta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColSaldoFinConta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColDebe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColHaber").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("ColDiferencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'Formateo de columnas
        Grid.Columns("ColSaldoIniAlmacen").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColSaldoFinAlmacen").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColDiferencia").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColTotalEntradas").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColTotalSalidas").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColSaldoIniConta").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColSaldoFinConta").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColDebe").DefaultCellStyle.Format = "N2"
        Grid.Columns("ColHaber").DefaultCellStyle.Format = "N2"

        'Color de fondo diferente para columnas
        Grid.Columns("ColSaldoIniAlmacen").DefaultCellStyle.BackColor = Color.Khaki
        Grid.Columns("ColSaldoFinAlmacen").DefaultCellStyle.BackColor = Color.Yellow
        Grid.Columns("ColTotalEntradas").DefaultCellStyle.BackColor = Color.LightYellow
        Grid.Columns("ColTotalSalidas").DefaultCellStyle.BackColor = Color.LightYellow
        Grid.Columns("ColSaldoIniConta").DefaultCellStyle.BackColor = Color.Bisque
        Grid.Columns("ColSaldoFinConta").DefaultCellStyle.BackColor = Color.Gold
        Grid.Columns("ColDebe").DefaultCellStyle.BackColor = Color.Wheat
        Grid.Columns("ColHaber").DefaultCellStyle.BackColor = Color.Wheat
        Grid.Columns("ColDiferencia").DefaultCellStyle.BackColor = Color.Pink


        'Tipo de letra Arial 8.25
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)

        Exit Sub
ManejaError:
        MsgBox(Err.Description)
    End Sub
    Private Sub FrmCompulsaAlmvsConta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VOficina.btnMostrar(CmdRefrescar)

        ' Grid styling runs before any data is bound; the column styles carry over to the rows
        ' bound later.
        FormateaGrid()

        Conexiones.pubRellenarCboSucursales(CmbSucursal, False, NetVariables.Glb_TipoSucursales_Contabilidad)

        ' Integer year and month are converted implicitly to text. RellenaGrid later converts the
        ' month back with CInt.
        CboEjercicioConsulta.Text = Date.Now.Year
        CboMesConsulta.Text = Date.Now.Month

        ' Adding the columns twice would fail on duplicate names, so this call must run only once
        ' per form instance.
        CrearDtDetallePoliza()

    End Sub

    ''' <summary>
    ''' Column names match the reader's field names and the names used in RellenaGrid's Compute
    ''' expressions. The amount columns are typed Double so that sum() works on them.
    ''' </summary>
    Sub CrearDtDetallePoliza()

        dtCompulsaAlmConta.Columns.Add("DIVISION", GetType(String))
        dtCompulsaAlmConta.Columns.Add("DEPTO", GetType(String))
        dtCompulsaAlmConta.Columns.Add("FAMILIA", GetType(String))
        dtCompulsaAlmConta.Columns.Add("DESCRIPCION", GetType(String))
        dtCompulsaAlmConta.Columns.Add("SALDO_INI_ALMACEN", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("SALDO_FIN_ALMACEN", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("TOTAL_ENTRADAS", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("TOTAL_SALIDAS", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("SALDO_INI_CONTA", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("SALDO_FIN_CONTA", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("DEBE", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("HABER", GetType(Double))
        dtCompulsaAlmConta.Columns.Add("DIFERENCIA", GetType(Double))
    End Sub

    Private Sub FrmCompulsaAlmvsConta_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Modificamos el tamanyo de Grid
        On Error Resume Next
        ' The tab area gets the form height minus the filter frame and a 50-pixel margin; for
        ' example, a form of 600 with a frame of 120 gives 430. Any error from resizing is
        ' ignored.
        SSTab.Height = Me.Height - FrameConsultas.Height - 50
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Reads one row per group from the stored procedure into the table, then adds a row of column
    ''' sums and binds the table. Any error closes the reader and shows a message, and the grid
    ''' keeps its previous binding.
    ''' </summary>
    Private Sub RellenaGrid()
        Dim dr As SqlDataReader = Nothing
        Dim Row As DataRow

        On Error GoTo ManejaError

        Barra.Value = 0
        Barra.Value = 50
        lblMsg.Text = "Procesando informacion"
        lblMsg.Visible = True


        Dim Sucursal As String

        ' With no branches loaded, an empty branch code is sent to the procedure.
        If CmbSucursal.Items.Count > 0 Then
            Sucursal = CmbSucursal.Text.Trim()
        Else
            Sucursal = ""
        End If

        ' A non-numeric month makes CInt throw and jumps to ManejaError. The year goes as typed
        ' text.
        dr = Conexiones.SP_COMPULSA_ALM_CONTA_A(NetVariables.Glb_Id_Empresa.Trim(), Sucursal.Trim(), CboEjercicioConsulta.Text, CInt(CboMesConsulta.Text))

        ' Clearing first means a refresh replaces the previous rows, including the old totals row,
        ' instead of adding to them.
        dtCompulsaAlmConta.Rows.Clear()
        While dr.Read
            Row = dtCompulsaAlmConta.NewRow

            Row("DIVISION") = dr.Item("DIVISION").ToString
            Row("DEPTO") = dr.Item("DEPTO").ToString
            Row("FAMILIA") = dr.Item("FAMILIA").ToString
            Row("DESCRIPCION") = dr.Item("DESCRIPCION").ToString
            ' The two warehouse balances are stored as they come from the reader, so a database
            ' null stays null in the table.
            Row("SALDO_INI_ALMACEN") = dr.Item("SALDO_INI_ALMACEN")
            Row("SALDO_FIN_ALMACEN") = dr.Item("SALDO_FIN_ALMACEN")
            ' From here on values arrive as text and are converted to Double by the column type. A
            ' null becomes "", which does not convert and jumps to ManejaError.
            Row("TOTAL_ENTRADAS") = dr.Item("TOTAL_ENTRADAS").ToString
            Row("TOTAL_SALIDAS") = dr.Item("TOTAL_SALIDAS").ToString
            Row("SALDO_INI_CONTA") = dr.Item("SALDO_INI_CONTA").ToString
            Row("DEBE") = dr.Item("DEBE").ToString
            Row("HABER") = dr.Item("HABER").ToString
            Row("SALDO_FIN_CONTA") = dr.Item("SALDO_FIN_CONTA").ToString
            Row("DIFERENCIA") = dr.Item("DIFERENCIA").ToString

            dtCompulsaAlmConta.Rows.Add(Row)
        End While
        ' The reader is closed before the totals are computed, so the connection is free before
        ' the grid is bound.
        dr.Close()

        ' Compute runs before the totals row is added, so each sum covers only the data rows. For
        ' example, DIFERENCIA values 10.5 and -3 give 7.5. Sum skips nulls, and with no rows it
        ' returns DBNull, which leaves the total empty.
        Row = dtCompulsaAlmConta.NewRow
        Row("DIVISION") = ""
        Row("DEPTO") = ""
        Row("FAMILIA") = ""
        Row("DESCRIPCION") = "TOTALES :"
        Row("SALDO_INI_ALMACEN") = dtCompulsaAlmConta.Compute("sum(SALDO_INI_ALMACEN)", "")
        Row("SALDO_FIN_ALMACEN") = dtCompulsaAlmConta.Compute("sum(SALDO_FIN_ALMACEN)", "")
        Row("TOTAL_ENTRADAS") = dtCompulsaAlmConta.Compute("sum(TOTAL_ENTRADAS)", "")
        Row("TOTAL_SALIDAS") = dtCompulsaAlmConta.Compute("sum(TOTAL_SALIDAS)", "")
        Row("SALDO_INI_CONTA") = dtCompulsaAlmConta.Compute("sum(SALDO_INI_CONTA)", "")
        Row("SALDO_FIN_CONTA") = dtCompulsaAlmConta.Compute("sum(SALDO_FIN_CONTA)", "")
        Row("DEBE") = dtCompulsaAlmConta.Compute("sum(DEBE)", "")
        Row("HABER") = dtCompulsaAlmConta.Compute("sum(HABER)", "")
        Row("DIFERENCIA") = dtCompulsaAlmConta.Compute("sum(DIFERENCIA)", "")

        dtCompulsaAlmConta.Rows.Add(Row)

        Grid.DataSource = dtCompulsaAlmConta
        Barra.Value = 100
        lblMsg.Text = ""

        ' Colors the last grid row, which is the totals row when the grid shows no extra new-row
        ' line.
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Maroon
        Exit Sub
ManejaError:
        Me.Cursor = Cursors.Default
        ' The reader may still be open if the error came while reading rows, so it is closed here
        ' before the message.
        If dr IsNot Nothing Then dr.Close()
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' Asks before exporting the grid's current contents. The wait cursor is shown only while the
    ''' export runs.
    ''' </summary>
    Private Sub BtnExporta_a_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Conexiones.Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The report file name is set before the confirmation prompt. The report is loaded from the
    ''' reports root, a folder named after the application title, and that file name.
    ''' </summary>
    Private Sub CmdReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        NetVariables.NombreReporteCrystal = "rptExistenciasCostos.rpt"

        If MsgBox("Deseas Generar El Reporte de Existencias Con Costos", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Generar Reporte Existencias Con Costos") = MsgBoxResult.Yes Then
            If GeneraReporteExistencias() = True Then

                Dim ObjDatosReporte As New FrmReporte 'Creamos una instancia del objetoFormulario

                Reporte.Load(NetVariables.GlbRutaAccesoReportes & "\" & My.Application.Info.Title & "\" & NetVariables.NombreReporteCrystal)
                ' Formula values are wrapped in single quotes so the report reads them as string
                ' literals.
                Reporte.DataDefinition.FormulaFields("Empresa").Text = "'" & Trim(NetVariables.Glb_Id_Empresa) & "'"
                Reporte.DataDefinition.FormulaFields("DetallesEmpresa").Text = "'" & Trim(NetVariables.Glb_DomicilioEmpresa) & "'"
                Reporte.DataDefinition.FormulaFields("Filtro").Text = "'" & Trim("Reporte de Existencias Con Costos") & "'"

                ObjDatosReporte.Text = "Reporte de Existencias Con Costos"
                ObjDatosReporte.Visor.ReportSource = Reporte 'Cargamos el reporte con el visor del otro formulario 
                ObjDatosReporte.WindowState = FormWindowState.Maximized
                ObjDatosReporte.Show()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when the reader returns at least one row. It adds UltimoCosto times each
    ''' Existencia to TotalUltimo; for example, a cost of 2.5 with stocks of 4 and 6 gives 25. On
    ''' error it resets the cursor and returns False after the message.
    ''' </summary>
    Private Function GeneraReporteExistencias() As Boolean
        On Error GoTo ManejaError
        GeneraReporteExistencias = False
        Dim strsql As String
        Dim Cmd As SqlCommand
        Dim Dr As SqlDataReader

        Cmd = New SqlCommand(strsql, Conexiones.Glb_cnnServer())
        Dr = Cmd.ExecuteReader
        Me.Cursor = Cursors.WaitCursor
        TotalUltimo = 0
        If Dr.HasRows = True Then
            While Dr.Read
                TotalUltimo += (UltimoCosto * Dr("Existencia"))
            End While
            GeneraReporteExistencias = True
        End If

        Me.Cursor = Cursors.Default
        Dr.Close()
        Dr = Nothing
        Exit Function
ManejaError:
        Me.Cursor = Cursors.Default
        Dr = Nothing
        GeneraReporteExistencias = False
        MsgBox(Err.Description, , "Error ( GeneraReporteExistencias )")
    End Function

    ''' <summary>
    ''' Export handler bound to the button. It uses the same confirm, wait-cursor and export steps
    ''' as BtnExporta_a_Excel_Click.
    ''' </summary>
    Private Sub BtnExporta_a_Excel_Click_1(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click

        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Conexiones.Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If


    End Sub

    Private Sub Grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' A header click has RowIndex -1 and is ignored. Only the total-entries column opens the
    ''' detail form.
    ''' </summary>
    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        If e.RowIndex >= 0 Then

            If Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim = "COLTOTALENTRADAS" And (Grid.CurrentCell.RowIndex <= Grid.Rows.Count - 1) And Grid.Rows.Count >= 1 Then
                ' Passes the clicked row's division, department and family as filters. On the
                ' totals row these are empty strings.
                FrmEntradasAlmacen.txtDiv.Text = Grid.Rows(e.RowIndex).Cells("Col_Division").Value
                FrmEntradasAlmacen.txtDep.Text = Grid.Rows(e.RowIndex).Cells("Col_Depto").Value
                FrmEntradasAlmacen.txtFam.Text = Grid.Rows(e.RowIndex).Cells("Col_Familia").Value
                FrmEntradasAlmacen.CboEjercicioConsulta.Text = CboEjercicioConsulta.Text
                FrmEntradasAlmacen.CboMesConsulta.Text = CboMesConsulta.Text
                ' The branch comes from SelectedValue, while RellenaGrid sends CmbSucursal.Text,
                ' so the two can differ when the list shows a description.
                FrmEntradasAlmacen.txtSucursal.Text = CmbSucursal.SelectedValue
                FrmEntradasAlmacen.txtOpc.Text = 1
                ' The form's default instance is reused, so a second click refills and reshows the
                ' same window.
                FrmEntradasAlmacen.Show()
            End If
        End If
    End Sub
End Class
