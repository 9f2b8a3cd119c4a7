''' <summary>
''' Two export routines copy tabular data into an Object array whose row 0 holds column headers and
''' whose later rows hold values. Each writes that array to a new worksheet, starting at A1, in one
''' Range assignment, then turns the range into an Excel table styled "TableStyleLight8", autofits
''' the columns and shows Excel. ExportarDataTableAExcel exports every column of a DataTable.
''' ExportarGridAExcelConFormaTabla exports only the visible columns of a DataGridView and copies
''' column colors that differ from the grid defaults. Each call starts its own Excel instance and
''' leaves it open for the user.
''' </summary>
Public Class clase_FormatosExcel


    Public Sub ExportarDataTableAExcel(dt As DataTable)
        ' Returns before Excel is started, so no empty window is left open when there is nothing
        ' to export.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            MsgBox("El DataTable está vacío y no se puede exportar.", vbInformation)
            Exit Sub
        End If

        ' Crear instancia de Excel
        Dim appExcel As New Microsoft.Office.Interop.Excel.Application
        Dim libro As Microsoft.Office.Interop.Excel.Workbook = appExcel.Workbooks.Add
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet = libro.Sheets(1)

        ' Obtener dimensiones
        Dim filas As Integer = dt.Rows.Count
        ' VB array bounds are upper indexes, so datos(filas, columnas - 1) has filas + 1 rows; for
        ' example, 3 rows and 4 columns give a 4x4 array with row 0 reserved for headers.
        Dim columnas As Integer = dt.Columns.Count

        ' Crear arreglo para pasar los datos al rango
        Dim datos(filas, columnas - 1) As Object

        ' Llenar encabezados
        For j As Integer = 0 To columnas - 1
            datos(0, j) = dt.Columns(j).ColumnName
        Next

        ' Llenar las filas con los datos
        For i As Integer = 0 To filas - 1
            For j As Integer = 0 To columnas - 1
                ' Table row i lands in array row i + 1 because row 0 holds the headers.
                datos(i + 1, j) = dt.Rows(i)(j)
            Next
        Next

        ' Escribir los datos en el rango
        Dim rango As Microsoft.Office.Interop.Excel.Range = hoja.Range("A1").Resize(filas + 1, columnas)
        ' The range shape must match the array, so 3 rows and 4 columns give A1:D4; one assignment
        ' writes every cell in a single interop call instead of one call per cell.
        rango.Value = datos

        ' Crear ListObject (tabla formateada)
        Dim tabla As Microsoft.Office.Interop.Excel.ListObject = hoja.ListObjects.Add(
            Microsoft.Office.Interop.Excel.XlListObjectSourceType.xlSrcRange,
            rango,
            , Microsoft.Office.Interop.Excel.XlYesNoGuess.xlYes,
        )

        ' Estilo de la tabla (puedes cambiarlo)
        tabla.TableStyle = "TableStyleLight8"

        ' Autoajustar columnas
        hoja.Columns.AutoFit()

        ' Mostrar Excel
        appExcel.Visible = True

        ' Liberar memoria
        System.Runtime.InteropServices.Marshal.ReleaseComObject(tabla)
        ' References are released after Visible is set; releasing them does not quit Excel, so the
        ' workbook stays on screen.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rango)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(hoja)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(libro)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(appExcel)
    End Sub

    Public Sub ExportarGridAExcelConFormaTabla(Grid As DataGridView)
        Dim appExcel As New Microsoft.Office.Interop.Excel.Application
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet = appExcel.Workbooks.Add().Sheets(1)

        Dim filas As Integer = Grid.Rows.Count
        ' Only visible columns count, so 5 columns with 2 hidden give an array and range 3 wide.
        Dim columnas As Integer = Grid.Columns.Cast(Of DataGridViewColumn)().Count(Function(c) c.Visible)

        ' Matriz de datos
        Dim datos(filas, columnas - 1) As Object
        ' Maps the grid's column order onto consecutive array columns and is reset for every row.
        Dim indexColumnaVisible As Integer = 0

        ' Llenar encabezados y guardar los índices visibles
        For Each col As DataGridViewColumn In Grid.Columns
            If col.Visible Then
                datos(0, indexColumnaVisible) = col.HeaderText
                indexColumnaVisible += 1
            End If
        Next

        ' Llenar los datos visibles
        For i As Integer = 0 To filas - 1
            indexColumnaVisible = 0
            For Each col As DataGridViewColumn In Grid.Columns
                If col.Visible Then
                    ' Cells are read by col.Index because the array position differs from the grid
                    ' index whenever a column before it is hidden.
                    datos(i + 1, indexColumnaVisible) = Grid.Rows(i).Cells(col.Index).Value
                    indexColumnaVisible += 1
                End If
            Next
        Next

        ' Escribir datos en hoja
        Dim rango As Microsoft.Office.Interop.Excel.Range = hoja.Range("A1").Resize(filas + 1, columnas)
        rango.Value = datos

        ' Formatear como tabla
        Dim tabla As Microsoft.Office.Interop.Excel.ListObject = hoja.ListObjects.Add(
            Microsoft.Office.Interop.Excel.XlListObjectSourceType.xlSrcRange,
            rango,
            ,
            Microsoft.Office.Interop.Excel.XlYesNoGuess.xlYes
        )

        tabla.TableStyle = "TableStyleLight8"

        ' Aplicar colores del DataGrid al Excel
        Dim excelColumnIndex As Integer = 1
        For Each col As DataGridViewColumn In Grid.Columns
            If col.Visible Then
                ' Color de fondo de las celdas
                Dim backColor As Color = col.DefaultCellStyle.BackColor
                ' A color is copied only when the column style sets it and it differs from the
                ' grid default, so default-styled columns keep the table style's colors.
                If Not backColor.IsEmpty AndAlso backColor <> Grid.DefaultCellStyle.BackColor Then
                    Dim oleColor = ColorTranslator.ToOle(backColor)
                    tabla.ListColumns(excelColumnIndex).DataBodyRange.Interior.Color = oleColor
                End If

                ' Color de fuente de las celdas
                Dim foreColor As Color = col.DefaultCellStyle.ForeColor
                If Not foreColor.IsEmpty AndAlso foreColor <> Grid.DefaultCellStyle.ForeColor Then
                    Dim oleColor = ColorTranslator.ToOle(foreColor)
                    tabla.ListColumns(excelColumnIndex).DataBodyRange.Font.Color = oleColor
                End If

                ' Color de fondo del encabezado
                Dim hbColor As Color = col.HeaderCell.Style.BackColor
                If Not hbColor.IsEmpty AndAlso hbColor <> Grid.ColumnHeadersDefaultCellStyle.BackColor Then
                    Dim oleColor = ColorTranslator.ToOle(hbColor)
                    ' HeaderRowRange(n) is the header cell of the n-th table column.
                    tabla.HeaderRowRange(excelColumnIndex).Interior.Color = oleColor
                End If

                ' Color de fuente del encabezado
                Dim hfColor As Color = col.HeaderCell.Style.ForeColor
                If Not hfColor.IsEmpty AndAlso hfColor <> Grid.ColumnHeadersDefaultCellStyle.ForeColor Then
                    Dim oleColor = ColorTranslator.ToOle(hfColor)
                    tabla.HeaderRowRange(excelColumnIndex).Font.Color = oleColor
                End If


                excelColumnIndex += 1
            End If
        Next

        ' Autoajustar
        hoja.Columns.AutoFit()
        ' The workbook is shown unsaved, and no COM references are released in this method.
        appExcel.Visible = True
    End Sub




End Class
