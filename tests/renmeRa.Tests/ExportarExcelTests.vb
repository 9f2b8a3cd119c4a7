Imports Excel = Microsoft.Office.Interop.Excel

Public Class ExportarExcelTests

    <Fact>
    Public Sub ExportaEncabezadosYColumnasVisiblesEnOrdenConSuColor()
        ' AllowUserToAddRows is off, so the grid has no blank new-row line that could be exported.
        Dim grid As New DataGridView With {.AllowUserToAddRows = False}
        grid.Columns.Add("Id", "Id")
        grid.Columns.Add("Oculta", "Oculta")
        grid.Columns.Add("Nombre", "Nombre")
        grid.Columns("Oculta").Visible = False
        grid.Columns("Nombre").DefaultCellStyle.BackColor = Color.Yellow
        grid.Rows.Add(1, "x", "Uno")
        grid.Rows.Add(2, "y", "Dos")

        Call New renmeRa.clase_FormatosExcel().ExportarGridAExcelConFormaTabla(grid)

        Dim hoja = Excel.Application.Shown.Last().Workbooks(1).Sheets(1)
        ' The hidden column is skipped, and the visible ones close up to the left: Nombre lands in
        ' B and C1 stays empty.
        Assert.Equal({"Id", "Nombre", Nothing}, {hoja.Range("A1").Value, hoja.Range("B1").Value, hoja.Range("C1").Value})
        Assert.Equal({1, "Uno", 2, "Dos"}, {hoja.Range("A2").Value, hoja.Range("B2").Value, hoja.Range("A3").Value, hoja.Range("B3").Value})
        ' A column's default back color is copied onto its data cells as an OLE color. Uncolored
        ' cells and the header keep no interior color.
        Assert.Equal(ColorTranslator.ToOle(Color.Yellow), hoja.Range("B3").Interior.Color)
        Assert.Null(hoja.Range("A3").Interior.Color)
        Assert.Null(hoja.Range("B1").Interior.Color)
    End Sub

End Class
