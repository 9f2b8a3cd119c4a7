Imports SqlServerStandIn

Public Class CapacitacionesAsesoresTests

    ''' <summary>The employee ids of the advisors of the zones whose region passes the filter, as the stand-in holds them.</summary>
    Private Shared Function Asesores(region As Func(Of Integer, Boolean)) As List(Of Integer)
        ' First collects the zone ids whose Id_Region passes the filter, then the ASESOR employees
        ' in those zones. The result is sorted so it compares with Listados whatever order the
        ' grid uses.
        Dim zonas = Datos.Tabla("Zonas").Rows.Cast(Of DataRow).Where(Function(z) region(CInt(z("Id_Region")))).Select(Function(z) CInt(z("Id_Zona"))).ToList()
        Return Datos.Tabla("Empleados").Rows.Cast(Of DataRow).Where(Function(e) CStr(e("Puesto")) = "ASESOR" AndAlso zonas.Contains(CInt(e("Id_Zona")))).
            Select(Function(e) CInt(e("Id_Empleado"))).OrderBy(Function(i) i).ToList()
    End Function

    Private Shared Function Listados(frm As renmeRa.FrmCapacitacionesAsesores) As List(Of Integer)
        ' The first cell of each row is taken as the employee id and the ids are sorted, so the
        ' assertion ignores the grid's row order.
        Return frm.dgv_asesores.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)).OrderBy(Function(i) i).ToList()
    End Function

    ''' <summary>Selects the row and clicks its first cell, as a user does.</summary>
    Private Shared Sub Clic(grid As DataGridView, fila As Integer)
        ' Selecting the row first makes the current row match the clicked one before CellClick is
        ' raised, as a real click would.
        grid.CurrentCell = grid.Rows(fila).Cells(0)
        EventoCelda(grid, "CellClick", 0, fila)
    End Sub

    <Fact>
    Public Sub ListaAsesoresMarcaTomadaYAbreElListado()
        ConServidor()
        Using frm As New renmeRa.FrmCapacitacionesAsesores
            frm.Show()
            ' On opening, all three regions are selected and every zone with them, so the advisor
            ' grid starts with every advisor.
            Assert.Equal({"01 NORTE", "02 CENTRO", "03 SUR"}, frm.lbRegion.SelectedItems.Cast(Of String))
            Assert.Equal(Datos.Tabla("Zonas").Rows.Count, frm.lbZonas.SelectedItems.Count)
            Assert.Equal(Asesores(Function(r) True), Listados(frm))

            Clic(frm.dgv_asesores, 0)
            Dim capacitaciones = frm.dgvCapacitaciones
            Assert.Equal(Datos.Tabla("Capacitaciones").Rows.Count, capacitaciones.Rows.Count)
            ' Picks a training that is neither taken nor pending, so setting Tomada to 1 is a real
            ' change that the reload must show.
            Dim fila = capacitaciones.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("Tomada").Value) = 0 AndAlso CInt(r.Cells("Pendiente").Value) = 0)
            Dim id = CInt(fila.Cells("Id").Value)
            fila.Cells("Tomada").Value = 1
            capacitaciones.CurrentCell = fila.Cells(0)
            Assert.Equal({"Capacitaciones actualizadas."}, Mensajes(Sub() Buscar(Of Button)(frm, "btnAplicar").PerformClick()))
            Dim recargada = capacitaciones.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells("Id").Value) = id)
            Assert.NotSame(fila, recargada)
            Assert.Equal({1, 0}, {CInt(recargada.Cells("Tomada").Value), CInt(recargada.Cells("Pendiente").Value)})

            Assert.Equal(1, Dialogos(Of renmeRa.FrmListadoCapac)(Sub() Buscar(Of Button)(frm, "btnCapacitaciones").PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub FiltraPorRegionYPideUnaCapacitacionSeleccionada()
        ConServidor()
        Using frm As New renmeRa.FrmCapacitacionesAsesores
            frm.Show()
            ' Deselecting the first region leaves only the zones of the other regions in the zone
            ' list.
            frm.lbRegion.SetSelected(0, False)
            Assert.Equal({"21 QUERETARO", "22 TOLUCA", "31 MERIDA"}, frm.lbZonas.Items.Cast(Of String))
            frm.ChkZonas.Checked = True
            Buscar(Of Button)(frm, "cmdRefrescar").PerformClick()
            ' After checking ChkZonas and refreshing, the grid holds the advisors of every region
            ' except region 1.
            Assert.Equal(Asesores(Function(r) r <> 1), Listados(frm))

            Clic(frm.dgv_asesores, 0)
            frm.dgvCapacitaciones.ClearSelection()
            ' With no training row selected, Aplicar must show only this message.
            Assert.Equal({"No hay un registro seleccionado."}, Mensajes(Sub() Buscar(Of Button)(frm, "btnAplicar").PerformClick()))
        End Using
    End Sub

End Class
