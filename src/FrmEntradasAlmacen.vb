' Lists the warehouse entry movements for a chosen branch, year, month and product division,
' department and family. On load it formats the grid and fills the filter combos. It then builds
' the shared table's columns once and applies any preset filters from the text boxes. It queries
' immediately only when the option box holds 1. RellenaGrid fills the shared table from
' ALM_SP_Entradas, appends a totals row and binds the table to the grid. The refresh button reruns
' that query, and the export button passes the grid to Exporta_a_Excel.
Imports System.Data.SqlClient

Public Class FrmEntradasAlmacen
    ''' <summary>
    ''' The grid shows this table. CrearDTable gives it columns exactly once, since adding the same
    ''' column name again raises an error. RellenaGrid only clears and refills its rows. The column
    ''' names must match the reader fields and the Compute expressions.
    ''' </summary>
    Dim dtEntradasAlm As New DataTable("dtEntradasAlm")
    Dim RowTemp As DataRow

    ''' <summary>
    ''' The grid columns must already exist under these names. If one is missing, the handler shows
    ''' the error and the remaining formatting lines are skipped.
    ''' </summary>
    Private Sub FormateaGrid()
        On Error GoTo ManejaError

        Grid.Columns("Col_Entrada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("Col_CostoNeto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("Col_Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns("Col_Entrada").DefaultCellStyle.Format = "N2"
        Grid.Columns("Col_CostoNeto").DefaultCellStyle.Format = "N2"
        Grid.Columns("Col_Total").DefaultCellStyle.Format = "N2"

        Grid.Columns("Col_Entrada").DefaultCellStyle.BackColor = Color.LightYellow
        Grid.Columns("Col_CostoNeto").DefaultCellStyle.BackColor = Color.LightYellow
        Grid.Columns("Col_Total").DefaultCellStyle.BackColor = Color.Bisque
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25!, FontStyle.Regular)
        Exit Sub
ManejaError:
        MsgBox(Err.Description)
    End Sub

    Private Sub FrmEntradasAlmacen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VOficina.btnMostrar(CmdRefrescar)
        FormateaGrid()
        pubRellenarCboSucursales(CmbSucursal, False, Glb_TipoSucursales_Contabilidad)

        ' Empty combos default to the current year and month. March gives "3", which RellenaGrid
        ' later converts with CInt.
        If CboEjercicioConsulta.Text = "" Then CboEjercicioConsulta.Text = Date.Now.Year
        If CboMesConsulta.Text = "" Then CboMesConsulta.Text = Date.Now.Month

        CargaDivisiones(CboDivisionConsulta, True)
        CargaDepartamentos(CboDeptoConsulta, "", True)
        ' The family list is filtered by the selected division and department, so it must be
        ' loaded after those two combos.
        CargaFamilias(CboFamiliaConsulta, CboDivisionConsulta.SelectedValue, CboDeptoConsulta.SelectedValue, True)

        ' The columns must exist before RellenaGrid can add rows.
        Call CrearDTable()

        ' Non-blank text box values replace the default combo selections before the optional query
        ' on load.
        If Len(Trim(txtSucursal.Text)) > 0 Then
            CmbSucursal.SelectedValue = txtSucursal.Text
        End If
        If Len(Trim(txtDiv.Text)) > 0 Then
            CboDivisionConsulta.SelectedValue = txtDiv.Text
        End If
        If Len(Trim(txtDep.Text)) > 0 Then
            CboDeptoConsulta.SelectedValue = txtDep.Text
        End If
        If Len(Trim(txtFam.Text)) > 0 Then
            CboFamiliaConsulta.SelectedValue = txtFam.Text
        End If

        ' When the option box holds anything other than 1, nothing is queried until the user
        ' presses refresh.
        If txtOpc.Text = 1 Then
            RellenaGrid()
        End If

    End Sub

    Public Sub CrearDTable()

        dtEntradasAlm.Columns.Add("FECHA", GetType(Date)).AllowDBNull = True
        dtEntradasAlm.Columns.Add("TIPO", GetType(String))
        dtEntradasAlm.Columns.Add("FOLIO", GetType(String))
        dtEntradasAlm.Columns.Add("CONCEPTO", GetType(String))
        dtEntradasAlm.Columns.Add("TIPO_REFERENCIA", GetType(String))
        dtEntradasAlm.Columns.Add("NUM_REFERENCIA", GetType(String))
        dtEntradasAlm.Columns.Add("ARTICULO", GetType(String))
        dtEntradasAlm.Columns.Add("NOMBRE", GetType(String))
        dtEntradasAlm.Columns.Add("ENTRADA", GetType(Decimal))
        dtEntradasAlm.Columns.Add("COSTONETO", GetType(Double))
        dtEntradasAlm.Columns.Add("TOTAL", GetType(Double))

    End Sub

    Private Sub FrmEntradasAlmacen_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' On Error Resume Next skips the resize when the computed height is invalid, for example
        ' negative on a very small form.
        SSTab.Height = Me.Height - FrameConsultas.Height - 50
    End Sub

    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles CmdRefrescar.Click
        Call RellenaGrid()
    End Sub

    Private Sub RellenaGrid()
        On Error GoTo ManejaError

        Dim Sucursal As String
        Dim dtRow As DataRow
        Dim dr As SqlDataReader = Nothing
        Barra.Value = 0
        lblMsg.Text = "Procesando informacion"

        ' With no branches loaded, an empty branch is passed to the query.
        If CmbSucursal.Items.Count > 0 Then
            Sucursal = CmbSucursal.Text.Trim
        Else
            Sucursal = ""
        End If
        Barra.Value = 50

        ' The year goes as text and the month as an integer. Non-numeric month text raises an
        ' error that the handler below reports.
        dr = ALM_SP_Entradas(Glb_Id_Empresa.Trim, Sucursal.Trim _
                             , CboEjercicioConsulta.Text, CInt(CboMesConsulta.Text) _
                             , CboDivisionConsulta.SelectedValue, CboDeptoConsulta.SelectedValue, CboFamiliaConsulta.SelectedValue)

        ' Clearing removes the previous results and their totals row, so the new sums are not
        ' inflated.
        dtEntradasAlm.Rows.Clear()

        While dr.Read
            dtRow = dtEntradasAlm.NewRow()
            dtRow("FECHA") = dr("FECHA").ToString
            dtRow("TIPO") = dr("TIPO").ToString
            dtRow("FOLIO") = dr("FOLIO").ToString
            dtRow("CONCEPTO") = dr("CONCEPTO").ToString
            dtRow("TIPO_REFERENCIA") = dr("TIPO_REFERENCIA")
            dtRow("NUM_REFERENCIA") = dr("NUM_REFERENCIA")
            dtRow("ARTICULO") = dr("ARTICULO")
            dtRow("NOMBRE") = dr("NOMBRE")
            dtRow("ENTRADA") = dr("ENTRADA")
            dtRow("COSTONETO") = dr("COSTONETO")
            dtRow("TOTAL") = dr("TOTAL")
            dtEntradasAlm.Rows.Add(dtRow)
        End While
        dr.Close()

        ' Compute runs before this row is added, so the totals cover only the data rows. Entries
        ' of 5 and 3 give 8. With no data rows, Compute returns DBNull and the totals cells stay
        ' empty.
        dtRow = dtEntradasAlm.NewRow()
        dtRow("FECHA") = DBNull.Value
        dtRow("TIPO") = "TOTALES : "
        dtRow("FOLIO") = ""
        dtRow("CONCEPTO") = ""
        dtRow("TIPO_REFERENCIA") = ""
        dtRow("NUM_REFERENCIA") = ""
        dtRow("ARTICULO") = "2"
        dtRow("NOMBRE") = ""
        dtRow("ENTRADA") = dtEntradasAlm.Compute("sum(ENTRADA)", "")
        dtRow("COSTONETO") = dtEntradasAlm.Compute("sum(COSTONETO)", "")
        dtRow("TOTAL") = dtEntradasAlm.Compute("sum(TOTAL)", "")
        dtEntradasAlm.Rows.Add(dtRow)

        Grid.DataSource = dtEntradasAlm
        Barra.Value = 100
        lblMsg.Text = ""

        ' The totals row was added last, so it is the last grid row and gets the highlight
        ' colours.
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Maroon

        Exit Sub
ManejaError:
        ' Restores the cursor and closes the reader if the error struck while it was open.
        Me.Cursor = Cursors.Default
        If dr IsNot Nothing Then dr.Close()
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
    End Sub

    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs)
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbYesNo + vbQuestion, "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub BtnExporta_a_Excel_Click_1(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click
        ' The wait cursor is shown only while the export runs, and only after the user answers
        ' yes.
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbYesNo + vbQuestion, "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Switches between the period panel and the range panel. RellenaGrid reads only the year and
    ''' month combos.
    ''' </summary>
    Private Sub chFiltroPor_CheckedChanged(sender As Object, e As EventArgs) Handles chFiltroPor.CheckedChanged
        If chFiltroPor.Checked = True Then
            gpPorPeriodo.Visible = True
            gpPorRango.Visible = False

        Else
            gpPorPeriodo.Visible = False
            gpPorRango.Visible = True

        End If
    End Sub
End Class
