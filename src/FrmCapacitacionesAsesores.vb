Public Class FrmCapacitacionesAsesores
    Private dtVtsRegiones As DataTable = Nothing
    Private dtVtsZonas As DataTable = Nothing
    Private dtVtsSucursales As DataTable = Nothing
    Private dtVtsEmpleados As DataTable = Nothing
    ''' <summary>
    ''' True only while a list handler is syncing the "all" checkboxes; the checkbox handlers do
    ''' nothing while it is set.
    ''' </summary>
    Dim aminlb As Boolean = False
    Dim consultaGenerica As New consultaGeneralGastos
    Dim Asignaciones As New DataTable
    Private Sub btnCapacitaciones_Click(sender As Object, e As EventArgs) Handles btnCapacitaciones.Click
        Dim formCapacitaciones As New FrmListadoCapac
        formCapacitaciones.ShowDialog()
    End Sub

    Private Sub FrmCapacitacionesAsesores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            dtVtsRegiones = New DataTable("dtVtsRegiones")
            ' ValoresSelecciones later writes a "valor" column into these tables, so each one is
            ' prepared by VOficina before any selection handler runs.
            VOficina.CrearDtTempString(dtVtsRegiones)
            dtVtsZonas = New DataTable("dtVtsZonas")
            VOficina.CrearDtTempString(dtVtsZonas)
            dtVtsSucursales = New DataTable("dtVtsSucursales")
            VOficina.CrearDtTempString(dtVtsSucursales)
            dtVtsEmpleados = New DataTable("dtVtsEmpleados")
            VOficina.CrearDtTempString(dtVtsEmpleados)

            RellenarListaRegiones(lbRegion, Nothing)
            VOficina.seleccionarTodo(lbRegion)
            VOficina.seleccionarTodo(lbZonas)
            CargarFechas()
            ' Must run before ConsultaVendedores, which adds a three-value row to Asignaciones and
            ' needs its columns to exist.
            EstructuraCapacitaciones()
            ConsultaVendedores()
        Catch ex As Exception
            MessageBox.Show("Error en New(): " & ex.Message & vbCrLf & "Inner: " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "Sin inner"))
        End Try

    End Sub
    ''' <summary>
    ''' Adds the years from 2023 to the current year and preselects the month before the current
    ''' one. For example, in May Month gives 5, mesactual is 4, and index 3 selects "Abril"; in
    ''' January it selects "Diciembre" of the previous year.
    ''' </summary>
    Private Sub CargarFechas()
        Dim anioactual = Year(Date.Now)
        Dim mesactual = Month(Date.Now.AddMonths(-1))
        For i = 2023 To anioactual
            cmb_Ejercicio_Obj.Items.Add(i.ToString)
        Next
        cmb_Perido_Obj.SelectedIndex = mesactual - 1
        cmb_Ejercicio_Obj.Text = Year(Date.Now.AddMonths(-1)).ToString
    End Sub
    Private Sub lbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedIndexChanged
        aminlb = True
        ' The checkbox is reset and then rechecked only when every region is selected, so a
        ' partial selection leaves it unchecked.
        ChkRegiones.Checked = False
        If lbRegion.SelectedItems.Count = 0 Then ChkRegiones.Checked = False
        If lbRegion.Items.Count = lbRegion.SelectedItems.Count Then ChkRegiones.Checked = True
        ' The tables are rebuilt from the current selection so no value from an earlier pick
        ' survives. Zones are refilled from the chosen regions before their selection is copied.
        dtVtsRegiones.Rows.Clear()
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 2)
        RellenarListaZonas(lbZonas, dtVtsRegiones, Nothing)
        ValoresSelecciones(dtVtsZonas, lbZonas, 0, 2)
        aminlb = False
        ' This runs with the guard off, so if the zone box was checked, its handler clears the
        ' zone selection.
        ChkZonas.Checked = False
    End Sub
    ''' <summary>
    ''' Adds one row per selected item and returns True if at least one row was added. When opt is 0
    ''' and nLen is above 0, only the leading digits go into "valor". For example, "12 Norte" gives
    ''' "12", and an item with no leading digit is stored whole. nLen only switches this on and does
    ''' not limit the digit count.
    ''' </summary>
    Private Function ValoresSelecciones(ByVal dt As DataTable, ByVal lista As ListBox, ByVal opt As Integer, Optional nLen As Integer = 0) As Boolean

        Dim band As Boolean = False
        Dim drNew As DataRow
        For Each e As String In lista.SelectedItems
            drNew = dt.NewRow
            If opt = 0 Then
                If nLen > 0 Then
                    Dim numerosParciales As String = ""
                    For i As Integer = 0 To e.Length - 1
                        If Char.IsDigit(e(i)) Then
                            numerosParciales += e(i)
                        Else
                            Exit For
                        End If
                    Next
                    If numerosParciales.Length > 0 Then
                        drNew.Item("valor") = numerosParciales
                    Else
                        drNew.Item("valor") = e
                    End If
                Else
                    drNew.Item("valor") = e
                End If
            End If
            ' For any opt other than 0, the row is still added with "valor" left unset.
            dt.Rows.Add(drNew)
            band = True
        Next
        Return band
    End Function

    Private Sub ChkRegiones_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRegiones.CheckedChanged
        If aminlb = False Then
            If ChkRegiones.Checked = True Then
                VOficina.seleccionarTodo(lbRegion)
            Else
                lbRegion.ClearSelected()
            End If
            ' Changing the region box also unchecks the zone box, because the zones depend on the
            ' regions.
            ChkZonas.Checked = False
        End If
    End Sub
    Private Sub ChkZonas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkZonas.CheckedChanged
        If aminlb = False Then
            If ChkZonas.Checked = True Then
                VOficina.seleccionarTodo(lbZonas)
            Else
                lbZonas.ClearSelected()
            End If
        End If
    End Sub
    Private Sub ChkSucursales_CheckedChanged(sender As Object, e As EventArgs)
        If aminlb = False Then
        End If
    End Sub
    Private Sub lbZonas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbZonas.SelectedIndexChanged
        aminlb = True
        ' This is the same sync as for regions: checked only when all zones are selected, with the
        ' guard keeping the zone checkbox handler inert.
        ChkZonas.Checked = False
        If lbZonas.SelectedItems.Count = 0 Then ChkZonas.Checked = False
        If lbZonas.Items.Count = lbZonas.SelectedItems.Count Then ChkZonas.Checked = True
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsZonas, lbZonas, 0, 2)
        aminlb = False

    End Sub
    Sub EstructuraCapacitaciones()
        Asignaciones.Columns.Add("Id_Asesor", GetType(Integer))
        Asignaciones.Columns.Add("Id_Capacitacion", GetType(Integer))
        Asignaciones.Columns.Add("Completado", GetType(Integer))
    End Sub
    Sub ConsultaVendedores()
        Dim Mes, Ejercicio As Integer
        ' With no period text, the month number is written into the combo. Both combo texts are
        ' then converted implicitly, so a non-numeric year throws here.
        If cmb_Perido_Obj.Text.Length <= 0 Then cmb_Perido_Obj.Text = Date.Now.Month
        Ejercicio = cmb_Ejercicio_Obj.Text
        Mes = NumMes(UCase(cmb_Perido_Obj.Text))
        If Asignaciones.Rows.Count = 0 Then
            ' If the table has no rows, a 0,0,0 placeholder row is added so the procedure always
            ' receives at least one row.
            Asignaciones.Rows.Add(0, 0, 0)
        End If
        ' Mode 1 lists advisors for the selected zones and period. Asignaciones here carries only
        ' the placeholder.
        Dim parameters As New Dictionary(Of String, Object) From {
            {"nameProcedure", "com.ABC_ListadoCapacitaciones_Vendedores"},
            {"@Opc", 1},
            {"@IdEmpleado", 0},
            {"@Zonas", dtVtsZonas},
                {"@Asignaciones", Asignaciones},
            {"@Ejercicio", Ejercicio},
            {"@Mes", Mes}
        }
        Dim dt As DataTable = consultaGenerica.GetConsultaSP(parameters)

        ' The grid is unbound before Rows.Clear, because clearing rows of a bound grid throws.
        dgv_asesores.DataSource = Nothing
        dgv_asesores.Rows.Clear()
        dgv_asesores.DataSource = dt
    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        ConsultaVendedores()
    End Sub

    Private Sub dgv_asesores_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_asesores.CellClick
        If dgv_asesores.SelectedRows.Count > 0 Then
            ' The advisor id is read from the first cell of the first selected row. If that value
            ' does not parse, a message is shown and no query runs.
            Dim targetValue As Object = dgv_asesores.SelectedRows(0).Cells(0).Value
            Dim IdAsesor As Integer = 0
            Dim Mes, Ejercicio As Integer
            ' Asignaciones is emptied and then, being empty, always gets the placeholder row
            ' before mode 2.
            Asignaciones.Rows.Clear()
            If Integer.TryParse(Convert.ToString(targetValue), IdAsesor) Then
                If cmb_Perido_Obj.Text.Length <= 0 Then cmb_Perido_Obj.Text = Date.Now.Month
                    Ejercicio = cmb_Ejercicio_Obj.Text
                    Mes = NumMes(UCase(cmb_Perido_Obj.Text))
                    If Asignaciones.Rows.Count = 0 Then
                        Asignaciones.Rows.Add(0, 0, 0)
                    End If
                    Dim parameters As New Dictionary(Of String, Object) From {
                        {"nameProcedure", "com.ABC_ListadoCapacitaciones_Vendedores"},
                        {"@Opc", 2},
                        {"@IdEmpleado", IdAsesor},
                        {"@Zonas", dtVtsZonas},
                        {"@Asignaciones", Asignaciones},
                    {"@Ejercicio", Ejercicio},
                    {"@Mes", Mes}
                }
                    Dim dt As DataTable = consultaGenerica.GetConsultaSP(parameters)

                    For Each col As DataColumn In dt.Columns
                        ' Columns returned by the query are made writable so the user can edit the
                        ' taken and pending cells in the bound grid.
                        col.ReadOnly = False
                    Next

                    dgvCapacitaciones.DataSource = Nothing
                    dgvCapacitaciones.Rows.Clear()
                    ' The designer columns stay in place, and btnAplicar reads cells 0, 2 and 3 by
                    ' position from them.
                    dgvCapacitaciones.AutoGenerateColumns = False ' Asegúrate de que las columnas se generen explícitamente
                    dgvCapacitaciones.DataSource = dt

            Else

                MessageBox.Show("El registro seleccionado no contiene un número válido en la primera columna.")

            End If
        Else
            MessageBox.Show("No hay un registro seleccionado.")
        End If
    End Sub


    Private Sub btnAplicar_Click(sender As Object, e As EventArgs) Handles btnAplicar.Click

        ' Saving needs both a selected advisor and a selected training row, although every
        ' training row is scanned below.
        If dgv_asesores.SelectedRows.Count > 0 AndAlso dgvCapacitaciones.SelectedRows.Count > 0 Then
            Dim targetValue As Object = dgv_asesores.SelectedRows(0).Cells(0).Value
            Dim IdAsesor As Integer = 0
            Dim Mes, Ejercicio As Integer
            Asignaciones.Rows.Clear()

            If Integer.TryParse(Convert.ToString(targetValue), IdAsesor) Then
                If cmb_Perido_Obj.Text.Length <= 0 Then cmb_Perido_Obj.Text = Date.Now.Month
                Ejercicio = cmb_Ejercicio_Obj.Text
                Mes = NumMes(UCase(cmb_Perido_Obj.Text))

                ' Each grid row becomes at most one Asignaciones row. Unlike the read paths, no
                ' placeholder row is added, so with nothing marked the table is sent empty.
                For Each row As DataGridViewRow In dgvCapacitaciones.Rows
                    ' Verificar el estado de la celda "Tomada" y "Pendiente"
                    Dim tomada As Integer = 0
                    Dim pendiente As Integer = 0

                    ' Validar si la celda "Tomada" tiene un valor
                    If row.Cells(2).Value IsNot Nothing AndAlso Not IsDBNull(row.Cells(2).Value) Then
                        tomada = CInt(row.Cells(2).Value) ' Convertir el valor en un número (puede ser 1 o 0)
                    End If

                    ' Validar si la celda "Pendiente" tiene un valor
                    If row.Cells(3).Value IsNot Nothing AndAlso Not IsDBNull(row.Cells(3).Value) Then
                        pendiente = CInt(row.Cells(3).Value) ' Convertir el valor en un número (puede ser 1 o 0)
                    End If

                    ' Determinar el valor que se debe agregar a la tabla
                    Dim marca As Integer = 0
                    ' Taken has priority over pending. For example, tomada=1 with pendiente=1
                    ' gives mark 1, tomada=0 with pendiente=1 gives 2, and both at 0 give no row.
                    If tomada = 1 Then
                        marca = 1
                    ElseIf pendiente = 1 Then
                        marca = 2
                    End If

                    ' Solo agrega filas si se cumplen las condiciones
                    If marca = 1 OrElse marca = 2 Then
                        ' Cell 0 holds the training id. It is converted through its text, so the
                        ' value must be numeric.
                        Dim Capacitacion As Integer = CInt(row.Cells(0).Value.ToString())
                        Asignaciones.Rows.Add(IdAsesor, Capacitacion, marca)
                    End If
                Next
                ' Mode 3 sends the built marks for this advisor and period. The returned table is
                ' not read afterward.
                Dim parameters As New Dictionary(Of String, Object) From {
                        {"nameProcedure", "com.ABC_ListadoCapacitaciones_Vendedores"},
                        {"@Opc", 3},
                        {"@IdEmpleado", IdAsesor},
                        {"@Zonas", dtVtsZonas},
                        {"@Asignaciones", Asignaciones},
                        {"@Ejercicio", Ejercicio},
                        {"@Mes", Mes}
                    }
                Dim dt As DataTable = consultaGenerica.GetConsultaSP(parameters)
                MsgBox("Capacitaciones actualizadas.")
                ' The grid is reloaded by calling the click handler directly. This works with
                ' Nothing arguments because the handler only reads the selected rows and the
                ' combos.
                dgv_asesores_CellClick(Nothing, Nothing)
            Else

                MessageBox.Show("El registro seleccionado no contiene un número válido en la primera columna.")

            End If
        Else
            MessageBox.Show("No hay un registro seleccionado.")
        End If
    End Sub
End Class
