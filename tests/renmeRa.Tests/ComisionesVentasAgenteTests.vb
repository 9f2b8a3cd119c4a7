Imports SqlServerStandIn

Public Class ComisionesVentasAgenteTests

    Private Shared Function Filas(tabla As String) As IEnumerable(Of DataRow)
        Return Datos.Tabla(tabla).Rows.Cast(Of DataRow)()
    End Function

    Private Shared Function DeNoviembre(fila As DataRow) As Boolean
        ' Half-open range from November 1 up to, but not including, December 1 2026, so any time
        ' on November 30 still counts.
        Return CDate(fila("Fecha")) >= #11/1/2026# AndAlso CDate(fila("Fecha")) < #12/1/2026#
    End Function

    <Fact>
    Public Sub SumaLosAgentesDelMesYMuestraLosPagosDeUno()
        ConServidor()
        Using frm As New renmeRa.frmComisiones_VentasAgente
            frm.Show()
            ' On opening, every employee is selected, shown as the four-digit zero-padded id, a
            ' space and the name; id 7 gives "0007 " followed by the name.
            Assert.Equal(Filas("Empleados").Select(Function(e) String.Format("{0:0000} {1}", e("Id_Empleado"), e("Nombre"))), frm.lbEmpleados.SelectedItems.Cast(Of String))
            frm.cmb_Ejercicio_Obj.Text = "2026"
            ' Index 10 is November, since the combo is zero-based.
            frm.cmb_Perido_Obj.SelectedIndex = 10
            Assert.Equal(0, ConexionesQueDeja(Sub() Buscar(Of Button)(frm, "cmdRefrescar").PerformClick()))

            ' Maps each invoice to its agent, because payments carry only the invoice.
            ' ToDictionary throws if an invoice appears twice.
            Dim empleadoDe = Filas("ComisionesFacturas").ToDictionary(Function(f) CStr(f("Factura")), Function(f) CInt(f("Id_Empleado")))
            Dim pagosDelMes = Filas("ComisionesPagos").Where(AddressOf DeNoviembre).ToList()
            ' The month's agents are those with a November invoice plus those paid in November on
            ' any invoice. Union drops duplicates, and sorting by id matches the grid's order.
            Dim agentes = Filas("ComisionesFacturas").Where(AddressOf DeNoviembre).Select(Function(f) CInt(f("Id_Empleado"))).
                Union(pagosDelMes.Select(Function(p) empleadoDe(CStr(p("Factura"))))).OrderBy(Function(i) i)
            Dim g = frm.dgGral
            Assert.Equal(agentes, Columna(g, "Id_Empleado").Select(Function(v) CInt(v)))
            ' The loading form must be closed again once the refresh has finished.
            Assert.Empty(Application.OpenForms.OfType(Of renmeRa.frm_modalCargando)())
            For Each par In {(frm.txtImporteTotal, "ImporteVtaTotal"), (frm.txtTotalCobrado, "ImporteCobTotal"), (frm.txtRetribucionTotal, "RetribucionTotal"),
                             (frm.txtCobradoCtaPropia, "CtaPropia_ImporteCob"), (frm.txtImporteCtaCaptada, "CtaCaptada_ImporteVta"), (frm.txtRetribucionCtaAsignada, "RetribucionCtaAsignada")}
                ' Money totals are checked with currency formatting, and the two volumes on the
                ' next lines as plain N2 numbers.
                Assert.Equal(FormatCurrency(Suma(g, par.Item2), 2), par.Item1.Text)
            Next
            Assert.Equal(Format(Suma(g, "VolumenVtaTotal"), "N2"), frm.txtVolumenTotal.Text)
            Assert.Equal(Format(Suma(g, "CtaAsignada_VolumenCob"), "N2"), frm.txtVolumenCobCtaAsignada.Text)
            Dim total = Suma(g, "RetribucionTotal")
            Assert.True(total > 0)
            ' Each account's share of total pay is rounded to a whole percent with a space before
            ' %; for example, 1250 of 5000 gives "25 %".
            Assert.Equal({"RetribucionCtaPropia", "RetribucionCtaCaptada", "RetribucionCtaAsignada"}.Select(Function(c) Math.Round(Suma(g, c) / total * 100) & " %"),
                         {frm.PorcComCP.Text, frm.PorcComCC.Text, frm.PorcComCA.Text})

            g.CurrentCell = g.Rows(0).Cells("Nombre")
            Assert.Equal(0, ConexionesQueDeja(Sub() EventoCelda(g, "CellDoubleClick", 1, 0)))
            ' The double click must switch to the detail tab for the agent in row 0.
            Assert.Equal(1, frm.SSTab.SelectedIndex)
            Assert.Equal(CStr(g.Rows(0).Cells("Nombre").Value), frm.txtVendedor.Text)
            Assert.Equal(FormatCurrency(g.Rows(0).Cells("ImporteCobTotal").Value, 2), frm.txtDetImporteCob.Text)
            ' Row 0 holds the lowest id, which is agentes.First(). That agent's November payments,
            ' ordered by date, are what the detail grid must list.
            Dim suyos = pagosDelMes.Where(Function(p) empleadoDe(CStr(p("Factura"))) = agentes.First()).OrderBy(Function(p) CDate(p("Fecha"))).ToList()
            Assert.Equal(suyos.Select(Function(p) CStr(p("Pago"))), Columna(frm.dgDetalle, "Pago").Cast(Of String))
            Assert.Equal(suyos.Select(Function(p) CDbl(p("Importe"))), Columna(frm.dgDetalle, "ImporteCobrado").Select(Function(v) CDbl(v)))

            frm.CmdRegresar.PerformClick()
            ' Regresar must bring back the summary tab.
            Assert.Equal(0, frm.SSTab.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub FiltraEmpleadosPorRegionYPideAlMenosUno()
        ConServidor()
        Using frm As New renmeRa.frmComisiones_VentasAgente
            frm.Show()
            frm.chkEmpleados.Checked = False
            ' With chkEmpleados unchecked, the refresh must show only this message and load no
            ' rows.
            Assert.Equal({"Debes especificar al menos una Empleados"}, Mensajes(Sub() Buscar(Of Button)(frm, "cmdRefrescar").PerformClick()))
            Assert.Equal(0, frm.dgGral.Rows.Count)

            ' Deselecting region 1 must narrow the employee list to employees in zones of the
            ' other regions.
            frm.lbRegion.SetSelected(0, False)
            Dim zonas = Filas("Zonas").Where(Function(z) CInt(z("Id_Region")) <> 1).Select(Function(z) CInt(z("Id_Zona"))).ToList()
            Assert.Equal(Filas("Empleados").Where(Function(e) zonas.Contains(CInt(e("Id_Zona")))).Select(Function(e) String.Format("{0:0000} {1}", e("Id_Empleado"), e("Nombre"))),
                         frm.lbEmpleados.Items.Cast(Of String))

            ' With the database out of reach the error comes up and the screen is usable again.
            frm.chkEmpleados.Checked = True
            Dim refrescar = Buscar(Of Button)(frm, "cmdRefrescar")
            ClicSinServidor(refrescar)
        End Using
    End Sub

End Class
