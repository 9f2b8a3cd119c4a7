Imports Excel = Microsoft.Office.Interop.Excel

Public Class CompulsaAlmacenTests

    ''' <summary>Clicks the cell's content as the mouse does: the grid raises CellContentClick.</summary>
    Private Shared Sub ClicEnCelda(grid As DataGridView, columna As String, fila As Integer)
        ' Setting the current cell first means any handler that reads CurrentCell or CurrentRow
        ' sees the clicked row, as it would after a real mouse click, and not whichever row was
        ' current before.
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        EventoCelda(grid, "CellContentClick", grid.Columns(columna).Index, fila)
    End Sub

    <Fact>
    Public Sub FamiliasConTotalesAbrenSusEntradasYSeExportan()
        ConServidor()
        Using frm As New renmeRa.FrmCompulsaAlmvsConta
            frm.Show()
            frm.CmbSucursal.SelectedValue = "01"
            frm.CboEjercicioConsulta.Text = "2025"
            frm.CboMesConsulta.Text = "06"
            Assert.Empty(Mensajes(Sub() Buscar(Of Button)(frm, "CmdRefrescar").PerformClick()))

            ' There are five family rows, then a totals row whose family cell is empty.
            Assert.Equal({"01101", "01102", "01201", "02101", "02201", ""}, Columna(frm.Grid, "Col_Familia"))
            Assert.Equal("TOTALES :", Columna(frm.Grid, "ColDescripcion").Last())
            ' For every money column, the last row must equal the sum of the first five. CDec runs
            ' on every cell, so the totals row must hold numbers too, not text.
            For Each col In {"ColSaldoIniAlmacen", "ColTotalEntradas", "ColTotalSalidas", "ColSaldoFinAlmacen", "ColSaldoIniConta", "ColDebe", "ColHaber", "ColSaldoFinConta", "ColDiferencia"}
                Dim valores = Columna(frm.Grid, col).Select(Function(v) CDec(v)).ToList()
                Assert.Equal(valores.Take(5).Sum(), valores.Last())
            Next
            Dim regulador = Columna(frm.Grid, "Col_Familia").IndexOf("02101")
            ' In the 02101 row, the difference is final warehouse balance minus final accounting
            ' balance: 17700 - 17250 = 450.
            Assert.Equal({14350D, 17700D, 17250D, 450D}, {"ColTotalEntradas", "ColSaldoFinAlmacen", "ColSaldoFinConta", "ColDiferencia"}.Select(Function(c) CDec(frm.Grid.Rows(regulador).Cells(c).Value)))

            ' Clicking the entries total opens the entries form, filtered to that row. Division 02
            ' and department 021 are prefixes of family 02101, and the branch, year and month
            ' carry over.
            Assert.Empty(Mensajes(Sub() ClicEnCelda(frm.Grid, "ColTotalEntradas", regulador)))
            Using entradas = Application.OpenForms.OfType(Of renmeRa.FrmEntradasAlmacen).Single()
                Assert.Equal({"01", "02", "021", "02101", "2025", "06"}, {entradas.CmbSucursal.SelectedValue, entradas.CboDivisionConsulta.SelectedValue, entradas.CboDeptoConsulta.SelectedValue,
                             entradas.CboFamiliaConsulta.SelectedValue, entradas.CboEjercicioConsulta.Text, entradas.CboMesConsulta.Text})
                Assert.Equal({"REG-BP", "REG-BP2", "2"}, Columna(entradas.Grid, "Col_Articulo"))
                ' The first two entry lines add up to the third row, 9550 + 4800 = 14350, which is
                ' the same figure as the entries cell that was clicked.
                Assert.Equal({9550D, 4800D, 14350D}, Columna(entradas.Grid, "Col_Total").Select(Function(v) CDec(v)))
            End Using

            ' Exporting asks exactly one question, and answering it "Yes" fills the sheet.
            Assert.Single(Mensajes(Sub() Buscar(Of Button)(frm, "BtnExporta_a_Excel").PerformClick(), "Yes"))
            Dim hoja = Excel.Application.Shown.Last().Workbooks(1).Sheets(1)
            ' Row 1 holds the headers and rows 2 to 6 hold the five families, so C6 is the last
            ' family and D7 is the totals description.
            Assert.Equal({"DIVISION", "02201", "TOTALES :"}, {hoja.Range("A1").Value, hoja.Range("C6").Value, hoja.Range("D7").Value})
        End Using
    End Sub

    <Fact>
    Public Sub MesQueNoEsNumeroMuestraElError()
        ConServidor()
        Using frm As New renmeRa.FrmCompulsaAlmvsConta
            frm.Show()
            frm.CboEjercicioConsulta.Text = "2025"
            frm.CboMesConsulta.Text = "junio"
            ' A month that is not a number produces one message quoting the bad text.
            Dim textos = Mensajes(Sub() Buscar(Of Button)(frm, "CmdRefrescar").PerformClick())
            Assert.Contains("junio", Assert.Single(textos))
            ' After that error the grid is left without rows.
            Assert.Equal(0, frm.Grid.Rows.Count)
        End Using
    End Sub

End Class
