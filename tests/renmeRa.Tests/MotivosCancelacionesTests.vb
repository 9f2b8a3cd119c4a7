Imports Excel = Microsoft.Office.Interop.Excel

Public Class MotivosCancelacionesTests

    ''' <summary>
    ''' Reads one column of the detail grid by its index, because the grid's columns change with
    ''' each grouping and each drill-down.
    ''' </summary>
    Private Shared Function Columna(frm As renmeRa.frmMotivosCancelaciones, indice As Integer) As List(Of Object)
        Return frm.dgv_detalle.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(indice).Value).ToList()
    End Function

    ''' <summary>
    ''' Opens the form on the test server with company 01 and a fixed date range. The caller owns
    ''' the returned form and disposes it with Using.
    ''' </summary>
    Private Shared Function Abrir() As renmeRa.frmMotivosCancelaciones
        ConServidor()
        Dim frm As New renmeRa.frmMotivosCancelaciones
        frm.Show()
        frm.cmbEmpreas.SelectedValue = "01"
        frm.dtp_Inicio.Value = #9/1/2026#
        frm.dtp_Fin.Value = #12/15/2026#
        Return frm
    End Function

    <Fact>
    Public Sub AgrupaPorMotivoConSuGraficaDetallaUnMotivoYExporta()
        Using frm = Abrir()
            ' Checking the radio button runs the grouping by itself, and no message box appears.
            Assert.Empty(Mensajes(Sub() frm.rb_Motivo.Checked = True))
            Dim motivos = {"ERROR DE CAPTURA", "CLIENTE CANCELA", "DUPLICADO", "PRECIO INCORRECTO"}
            Assert.Equal(motivos, Columna(frm, 0))
            ' Counts come in descending order, 9, 5, 3 and 3, and the chart has one point per
            ' reason with its count as the Y value.
            Assert.Equal(New Object() {9, 5, 3, 3}, Columna(frm, 1))
            Dim puntos = frm.chart_DashBorad.Series(0).Points
            Assert.Equal(motivos, puntos.Select(Function(p) p.AxisLabel))
            Assert.Equal({9.0, 5.0, 3.0, 3.0}, puntos.Select(Function(p) p.YValues(0)))

            ' Double-clicking row 2, DUPLICADO, replaces the grid with its three documents,
            ' matching its count of 3.
            Assert.Empty(Mensajes(Sub() EventoCelda(frm.dgv_detalle, "CellDoubleClick", 0, 2)))
            Assert.Equal(New Object() {"FA-10379", "PE-5634", "FA-10712"}, Columna(frm, 0))
            Assert.All(Columna(frm, 3), Sub(m) Assert.Equal("DUPLICADO", m))
            ' The chart keeps its four points after the drill-down.
            Assert.Equal(4, puntos.Count)

            Assert.Empty(Mensajes(Sub() Buscar(Of Button)(frm, "BtnExportarExcel").PerformClick()))
            Dim hoja = Excel.Application.Shown.Last().Workbooks(1).Sheets(1)
            ' Row 1 holds the headers and rows 2 to 4 the three documents; column D is the reason.
            Assert.Equal({"Documento", "FA-10379", "FA-10712", "DUPLICADO"}, {hoja.Range("A1").Value, hoja.Range("A2").Value, hoja.Range("A4").Value, hoja.Range("D3").Value})
        End Using
    End Sub

    <Fact>
    Public Sub DetallaUnaSemanaPorSusFechasYUnRangoSinCancelacionesVaciaLaRejilla()
        Using frm = Abrir()
            Assert.Empty(Mensajes(Sub() frm.rb_Semanal.Checked = True))
            Dim fila = Columna(frm, 0).IndexOf("2026-S45")
            ' A weekly row gives the week key, its count of 2, and the week's first and last day.
            Assert.Equal({2, #11/2/2026#, #11/8/2026#}, {Columna(frm, 1)(fila), Columna(frm, 2)(fila), Columna(frm, 3)(fila)})
            Assert.Empty(Mensajes(Sub() EventoCelda(frm.dgv_detalle, "CellDoubleClick", 0, fila)))
            ' Double-clicking the week lists its two documents, matching the count.
            Assert.Equal(New Object() {"PE-5634", "FA-10544"}, Columna(frm, 0))

            frm.dtp_Inicio.Value = #12/10/2026#
            Assert.Empty(Mensajes(Sub() Buscar(Of Button)(frm, "btnBuscar").PerformClick()))
            ' A range with no cancellations leaves the grid with no columns at all, not just no
            ' rows.
            Assert.Equal(0, frm.dgv_detalle.Columns.Count)
            Assert.Empty(frm.chart_DashBorad.Series(0).Points)
        End Using
    End Sub

End Class
