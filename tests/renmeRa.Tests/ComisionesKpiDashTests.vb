Imports SqlServerStandIn

Public Class ComisionesKpiDashTests

    Private Shared Function Ids(grid As DataGridView) As IEnumerable(Of Integer)
        Return Columna(grid, "Id_Empleado").Select(Function(v) CInt(v))
    End Function

    ''' <summary>The employees with objectives in November 2026 that pass the filter.</summary>
    Private Shared Function ConObjetivos(filtro As Func(Of Integer, Boolean)) As IEnumerable(Of Integer)
        ' DataTable.Select both filters and sorts by Id_Empleado, so the expected ids come in the
        ' order the grid must list them.
        Return Datos.Tabla("KpiObjetivos").Select("Ejercicio = 2026 AND Mes = 11", "Id_Empleado").Select(Function(f) CInt(f("Id_Empleado"))).Where(filtro)
    End Function

    Private Shared Sub Refrescar(frm As renmeRa.frmComisiones_KpiDash, mes As Integer)
        frm.cmb_Ejercicio_Obj.Text = "2026"
        ' The period combo is zero-based, so month 11 is index 10.
        frm.cmb_Perido_Obj.SelectedIndex = mes - 1
        Buscar(Of Button)(frm, "cmdRefrescar").PerformClick()
    End Sub

    <Fact>
    Public Sub RefrescarDaElFactorPorTramoYUnaMedidaAbreSuDetalle()
        ConServidor()
        Using frm As New renmeRa.frmComisiones_KpiDash
            frm.Show()
            Refrescar(frm, 11)
            Dim g = frm.dgGral
            Assert.Equal(ConObjetivos(Function(id) True), Ids(g))
            ' Compliance for the six employees with November objectives, in id order. The next
            ' line pairs each one with its factor: 92% gives 1.85, 84% gives 1.7, 73% gives 1.6,
            ' 100% gives 2.0, 51% gives 1.4 and 34% gives 1.2.
            Assert.Equal({"92%", "84%", "73%", "100%", "51%", "34%"}, Columna(g, "CumplT"))
            Assert.Equal({1.85, 1.7, 1.6, 2.0, 1.4, 1.2}, Columna(g, "Factor").Select(Function(v) CDbl(v)))
            For Each r As DataGridViewRow In g.Rows
                ' For each row, ComisionBo must equal Factor times ComisionB, and RetribucionTotal
                ' must equal ComisionBo plus SueldoFijo, both to 2 decimals.
                Assert.Equal(CDbl(r.Cells("Factor").Value) * CDbl(r.Cells("ComisionB").Value), CDbl(r.Cells("ComisionBo").Value), 2)
                Assert.Equal(CDbl(r.Cells("ComisionBo").Value) + CDbl(r.Cells("SueldoFijo").Value), CDbl(r.Cells("RetribucionTotal").Value), 2)
            Next
            Assert.True(Suma(g, "ComisionB") > 0)
            ' Boxes are paired by column, not by their names: txtVolumenCtaPropia, for example,
            ' must show the ComisionB sum. Each shows its sum in N2 format.
            For Each par In {(frm.txtVolumenTotal, "VolumenTotal"), (frm.txtImporteTotal, "ImporteTotal"), (frm.txtVolumenCtaPropia, "ComisionB"),
                             (frm.txtVolumenCtaCaptada, "ComisionBo"), (frm.txtVolumenCtaAsignada, "SueldoFijo"), (frm.RetTotal, "RetribucionTotal")}
                Assert.Equal(Suma(g, par.Item2).ToString("N2"), par.Item1.Text)
            Next
            Assert.Equal("72.25%", frm.PromCumpli.Text)

            ' Index of employee 37's row, which is double-clicked in column 1 to open the modal.
            Dim fila = Ids(g).ToList().IndexOf(37)
            Dim agenda As New List(Of String), avisos As List(Of String) = Nothing
            ConDialogo(Of renmeRa.frmComision_modalDash)(
                Sub() EventoCelda(g, "CellDoubleClick", 1, fila),
                Sub(modal)
                    ' The agenda button opens frmDetalleKPI, whose Concepto column is collected
                    ' for the assertion after the modal closes.
                    ConDialogo(Of renmeRa.frmDetalleKPI)(Sub() modal.btnAgenda.PerformClick(), Sub(detalle) agenda.AddRange(Columna(detalle.dgv_detalle, "Concepto").Cast(Of String)))
                    avisos = Mensajes(Sub() modal.btnCapacitaciones.PerformClick())
                    ' The detail form must already be closed while the modal stays open.
                    Assert.Empty(Application.OpenForms.OfType(Of renmeRa.frmDetalleKPI)())
                End Sub)
            ' The agenda must list employee 37's KpiRegistros rows with Opcion 1, ordered by
            ' Fecha.
            Assert.Equal(Datos.Tabla("KpiRegistros").Select("Id_Empleado = 37 AND Opcion = 1", "Fecha").Select(Function(f) CStr(f("Concepto"))), agenda)
            Assert.Equal({"No se encontraron datos"}, avisos)
        End Using
    End Sub

    <Fact>
    Public Sub FiltraEmpleadosYUnMesSinObjetivosDejaLosTotalesEnCero()
        ConServidor()
        Using frm As New renmeRa.frmComisiones_KpiDash
            frm.Show()
            ' Deselecting the first two employees must drop ids 12 and 15 from the result and
            ' nothing else.
            frm.lbEmpleados.SetSelected(0, False)
            frm.lbEmpleados.SetSelected(1, False)
            Refrescar(frm, 11)
            Assert.Equal(ConObjetivos(Function(id) id <> 12 AndAlso id <> 15), Ids(frm.dgGral))

            ' October has no objectives, so the grid is empty and every total, the average
            ' included, reads 0.00.
            Refrescar(frm, 10)
            Assert.Equal(0, frm.dgGral.Rows.Count)
            Assert.All({frm.txtVolumenTotal, frm.txtImporteTotal, frm.txtVolumenCtaPropia, frm.txtVolumenCtaCaptada, frm.txtVolumenCtaAsignada, frm.RetTotal, frm.PromCumpli},
                       Sub(caja) Assert.Equal("0.00", caja.Text))

            Dim boton = Buscar(Of Button)(frm, "cmdRefrescar")
            ClicSinServidor(boton)
        End Using
    End Sub

End Class
