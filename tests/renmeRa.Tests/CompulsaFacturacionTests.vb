Imports Excel = Microsoft.Office.Interop.Excel

Public Class CompulsaFacturacionTests

    ''' <summary>
    ''' Every cell of a row is joined with "|", so a whole grid row compares as one string against
    ''' Fila.
    ''' </summary>
    Private Shared Function Filas(grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToList()
    End Function

    ''' <summary>A row of the General grid as the form shows it: branch, account, Debe, Haber, DebeP, HaberP and the two differences.</summary>
    Private Shared Function Fila(sucursal As String, cuenta As String, ParamArray importes() As Decimal) As String
        ' Amounts go through FormatNumber with two decimals, which is the same text the grid cells
        ' hold.
        Return String.Join("|", {sucursal, cuenta}.Concat(importes.Select(Function(i) FormatNumber(i, 2))))
    End Function

    <Fact>
    Public Sub CuentasConDiferenciasLineasClienteYExportacion()
        ConServidor()
        Using frm As New renmeRa.frmCompulsaFactDiariaDet
            frm.Show()
            frm.DpFechaIni.Value = #12/15/2026#
            frm.DpFechaFin.Value = #12/15/2026#
            Dim refrescar = Buscar(Of Button)(frm, "cmdRefrescar")
            ' Returns 0 only if the refresh closes every connection it opens; the inner check also
            ' requires that no message box appears.
            Assert.Equal(0, ConexionesQueDeja(Sub() Assert.Empty(Mensajes(Sub() refrescar.PerformClick()))))
            ' FA-4990 (12/14) had its warehouse entry posted on 12/15; FA-5001's regulator and FA-5007 were posted with wrong amounts.
            Assert.Equal({Fila("0", "1150-01", 903D, 20317.5D, 903D, 23327.5D, 0D, -3010D), Fila("0", "1150-02", 0D, 240D, 0D, 240D, 0D, 0D),
                          Fila("0", "4100-01", 1168.5D, 26291.25D, 1168.5D, 26309.25D, 0D, -18D), Fila("0", "4100-02", 0D, 370D, 0D, 307D, 0D, 63D)}, Filas(frm.GridGral))

            ' Per branch, FA-5003's warehouse entry shows up in branch 01 instead of 03.
            frm.chkDetxSucursal.Checked = True
            ' With per-branch detail on, the general grid holds 12 rows.
            refrescar.PerformClick()
            Assert.Equal(12, frm.GridGral.Rows.Count)
            ' Each difference is Haber minus HaberP: 12040 - 15652 = -3612 for branch 01. Adding
            ' branch 03's 602 gives -3010, the general row's figure.
            Assert.Contains(Fila("01", "1150-01", 0D, 12040D, 0D, 15652D, 0D, -3612D), Filas(frm.GridGral))
            Assert.Contains(Fila("03", "1150-01", 0D, 602D, 0D, 0D, 0D, 602D), Filas(frm.GridGral))

            ' Typing a code and moving focus away validates it. The code is padded to six digits,
            ' so "99" becomes "000099", and an unknown client gets "NO LOCALIZADO".
            frm.txtCliente.Focus()
            frm.txtCliente.Text = "99"
            frm.GridGral.Focus()
            Assert.Equal({"000099", "NO LOCALIZADO"}, {frm.txtCliente.Text, frm.txtNombreCliente.Text})
            frm.txtCliente.Focus()
            frm.txtCliente.Text = "25"
            frm.GridGral.Focus()
            Assert.Equal({"000025", "HOTEL MISION SAN JERONIMO SA DE CV"}, {frm.txtCliente.Text, frm.txtNombreCliente.Text})
            frm.chkDetxSucursal.Checked = False
            refrescar.PerformClick()
            ' Filtered to client 000025, the first row compares 12040 against 15050, a difference
            ' of -3010.
            Assert.Equal(Fila("0", "1150-01", 0D, 12040D, 0D, 15050D, 0D, -3010D), Filas(frm.GridGral)(0))

            ' The client filter is cleared before switching tabs. On the detail tab, the refresh
            ' fills Grid rather than GridGral and again leaves no connection open.
            frm.txtCliente.Text = ""
            frm.SSTab.SelectedTab = frm.TabDet
            Assert.Equal(0, ConexionesQueDeja(Sub() refrescar.PerformClick()))
            ' FA-5001 appears twice: once for the invoice and once for its regulator line.
            Assert.Equal({"FA-5001", "FA-5001", "FA-5002", "FA-5003", "FA-5004", "FA-5006", "FA-5007"}, frm.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ColMovimiento").Value))
            Dim regulador = frm.Grid.Rows(1)
            ' The regulator row pairs the sale posting (4100-02, 307) with the warehouse posting
            ' (1150-02, 240). These are the same two amounts the general grid shows as Haber for
            ' those accounts.
            Assert.Equal({"REG-BP", "DIARIO", "000410", "4100-02", FormatNumber(307, 2), "1150-02", FormatNumber(240, 2)},
                         {"CoArticulo", "ColPolizaV", "ColNumeroV", "ColId_CtaCtbV", "ColHaberV", "ColId_CtaCtbA", "ColHaberA"}.Select(Function(c) regulador.Cells(c).Value))

            ' Limiting the query to branch 03 leaves a single movement.
            frm.CboSucursalConsulta.SelectedValue = "03"
            refrescar.PerformClick()
            Assert.Equal("FA-5003", Assert.Single(frm.Grid.Rows.Cast(Of DataGridViewRow)).Cells("ColMovimiento").Value)
            ' The export asks one question, answered "Yes". The sheet has headers in row 1 and the
            ' only movement in row 2.
            Assert.Single(Mensajes(Sub() Buscar(Of Button)(frm, "BtnExporta_a_Excel").PerformClick(), "Yes"))
            Dim hoja = Excel.Application.Shown.Last().Workbooks(1).Sheets(1)
            Assert.Equal({"Movimiento", "FA-5003", "000310"}, {hoja.Range("A1").Value, hoja.Range("A2").Value, hoja.Range("AP2").Value})
        End Using
    End Sub

End Class
