Imports System.IO
Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

Public Class FacturacionDiariaTests

    <Fact>
    Public Sub VentasConTotalesOrdenClienteYFacturaCFDI()
        ConServidor()
        Using frm As New renmeRa.frmFactDiariaDet
            frm.Show()
            frm.DpFechaIni.Value = #12/1/2026#
            frm.DpFechaFin.Value = #12/15/2026#
            Dim refrescar = Buscar(Of Button)(frm, "cmdRefrescar")
            Assert.Equal(0, ConexionesQueDeja(Sub() Assert.Empty(Mensajes(Sub() refrescar.PerformClick()))))
            ' There are nine movements, then a totals row whose movement cell is Nothing.
            Assert.Equal({"FA-4950", "FA-4990", "FA-5001", "FA-5001", "FA-5002", "FA-5003", "FA-5004", "FA-5006", "FA-5007", Nothing}, Columna(frm.Grid, "ColMovimiento"))
            ' The totals row holds formatted sums: quantity 98 and liters 2870.6.
            Assert.Equal({FormatNumber(98, 2), FormatNumber(2870.6, 2)}, {frm.Grid.Rows(9).Cells("Col_deCantidad").Value, frm.Grid.Rows(9).Cells("Col_delitros").Value})

            frm.Grid.Sort(frm.Col_delitros, ComponentModel.ListSortDirection.Ascending)
            Dim litros = Columna(frm.Grid, "Col_delitros").Select(Function(v) CDec(v)).ToList()
            ' The liters column includes the totals row, and after the ascending sort its 2870.6
            ' is still last, being the largest value.
            Assert.Equal(litros.OrderBy(Function(v) v), litros)
            Assert.Equal(2870.6D, litros.Last())
            ' Mono's grid sorts by itself; the form's SortCompare handler is raised here as .NET raises it.
            Dim compara = Function(columna As DataGridViewColumn, a As Object, b As Object)
                              Dim args As New DataGridViewSortCompareEventArgs(columna, a, b, 0, 1)
                              ' OnSortCompare is invoked through reflection so the form's
                              ' SortCompare handler decides the order; the row indexes 0 and 1
                              ' passed to it carry no meaning.
                              GetType(DataGridView).GetMethod("OnSortCompare", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.Grid, {args})
                              Return args.SortResult
                          End Function
            ' Liters compare as numbers: 74.08 comes before the formatted 1,481.60, whichever side
            ' is text.
            Assert.True(compara(frm.Col_delitros, 74.08D, FormatNumber(1481.6, 2)) < 0)
            ' Day-month-year dates compare as dates, so the earlier month sorts first even though
            ' its text is larger.
            Assert.True(compara(frm.Col_dtFecha, "15/11/2026", "01/12/2026") < 0)

            ' Button1 prints the invoice of the current row, so the current cell is placed on that
            ' movement first.
            frm.Grid.CurrentCell = frm.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) "FA-5007".Equals(r.Cells("ColMovimiento").Value)).Cells("ColMovimiento")
            Buscar(Of Button)(frm, "Button1").PerformClick()
            Using reporte = Application.OpenForms.OfType(Of renmeRa.FrmReporte).Single()
                ' The report data's first row carries the amount spelled out in words and the
                ' movement's date and time as text.
                Dim fila = CType(reporte.Visor.ReportSource, ReportDocument).Datos.Rows(0)
                Assert.Equal("MIL TRESCIENTOS CINCUENTA Y CINCO PESOS 46/100 M.N.", fila("ImporteconLetra"))
                Assert.Equal("15/12/2026 16:10:00", fila("fecha"))
            End Using

            frm.txtCliente.Focus()
            frm.txtCliente.Text = "25"
            frm.Grid.Focus()
            Assert.Equal({"000025", "HOTEL MISION SAN JERONIMO SA DE CV"}, {frm.txtCliente.Text, frm.txtNombreCliente.Text})
            refrescar.PerformClick()
            ' Filtered by client, there are three movements plus the totals row.
            Assert.Equal({"FA-4990", "FA-5001", "FA-5001", Nothing}, Columna(frm.Grid, "ColMovimiento"))

            ' Row 1 is the first FA-5001 line, whose print is the CFDI report.
            frm.Grid.CurrentCell = frm.Grid.Rows(1).Cells("ColMovimiento")
            Assert.Empty(Mensajes(Sub() Buscar(Of Button)(frm, "Button1").PerformClick()))
            Using reporte = Application.OpenForms.OfType(Of renmeRa.FrmReporte).Single()
                Dim documento = CType(reporte.Visor.ReportSource, ReportDocument)
                Assert.Equal("Reportes\Clientes\CFDI33_A_GN.rpt", documento.FileName)
                Dim filas = documento.Datos.Rows.Cast(Of DataRow).ToList()
                ' The report has one row per article on the invoice, and each row repeats the
                ' invoice amount in words.
                Assert.Equal({"CIL-20", "REG-BP"}, filas.Select(Function(f) f("articulo")))
                Assert.All(filas, Sub(f) Assert.Equal("DIECIOCHO MIL QUINIENTOS DOS PESOS 00/100 M.N.", f("ImporteconLetra")))
                ' The qr column holds image bytes that decode to a picture wider than 20 pixels.
                Using qr = Image.FromStream(New MemoryStream(CType(filas(0)("qr"), Byte())))
                    Assert.True(qr.Width > 20)
                End Using
            End Using

            ' The client picker is searched for "sol" and accepted, and its choice fills both
            ' client boxes.
            ConDialogo(Of renmeRa.frmSelCliente)(Sub() Buscar(Of Button)(frm, "BtnBuscarCliente").PerformClick(),
                                                 Sub(picker)
                                                     picker.txtNombre.Text = "sol"
                                                     picker.BtnAceptar.PerformClick()
                                                 End Sub)
            Assert.Equal({"000031", "LAVANDERIA EL SOL"}, {frm.txtCliente.Text, frm.txtNombreCliente.Text})

            ' With the database unreachable, the refresh raises SqlException, yet the button is
            ' enabled again and no loading window remains open.
            ClicSinServidor(refrescar)

            ' With no branch checked, the refresh refuses with exactly one message.
            frm.ChkSucursales.Checked = False
            Assert.Equal({"Debes especificar al menos una Sucursal"}, Mensajes(Sub() refrescar.PerformClick()))
        End Using
    End Sub

End Class
