' Loads a per-employee summary of sales, collections and commissions for one year and month into
' the main grid, adds up each column into total boxes and works out each account group's share of
' the commission. Double-clicking a summary row copies its values into detail boxes, queries that
' employee's individual records and switches tabs; a return button switches back. The detail query
' reads its year and month from lblEjercicio and lblMes, which only CargarDatos writes, so a
' summary load must come first. Each query and the Excel export of the detail grid runs between
' miBackWorker.IniciarModal and CancelarModal.
Imports System.Data.SqlClient

Partial Public Class frmComisiones_VentasAgente
    Inherits Form

    ''' <summary>
    ''' Runs one summary query for every employee row in dtVtsEmpleados, rebuilds dgGral and
    ''' recomputes every total, percentage and the window title from the rows read.
    ''' </summary>
    Public Sub CargarDatos()
        ' Counts the rows read so the window title can show how many were found.
        Dim RegNum As Integer = 0
        ' Five accumulators per group (overall, Propia, Captada, Asignada), each starting at zero,
        ' so an empty result shows zeros in every total box.
        Dim Suma_VtaVolumenTotal As Double = 0
        Dim Suma_VtaImporteTotal As Double = 0
        Dim Suma_CobVolumenTotal As Double = 0
        Dim Suma_CobImporteTotal As Double = 0
        Dim Suma_ComisionTotal As Double = 0

        Dim Suma_VtaVolumenCP As Double = 0
        Dim Suma_VtaImporteCP As Double = 0
        Dim Suma_CobVolumenCP As Double = 0
        Dim Suma_CobImporteCP As Double = 0
        Dim Suma_ComisionCP As Double = 0

        Dim Suma_VtaVolumenCC As Double = 0
        Dim Suma_VtaImporteCC As Double = 0
        Dim Suma_CobVolumenCC As Double = 0
        Dim Suma_CobImporteCC As Double = 0
        Dim Suma_ComisionCC As Double = 0

        Dim Suma_VtaVolumenCA As Double = 0
        Dim Suma_VtaImporteCA As Double = 0
        Dim Suma_CobVolumenCA As Double = 0
        Dim Suma_CobImporteCA As Double = 0
        Dim Suma_ComisionCA As Double = 0


        Dim Ejerc_Sel As Integer = 0
        Dim Mes_Sel As Integer = 0


        '   Validamos que los Parametros esten correctos
        If dtVtsEmpleados.Rows.Count <= 0 Then
            ' Leaving here happens before the button is disabled or the modal is opened, so
            ' nothing needs restoring.
            MsgBox("Debes especificar al menos una Empleados", MsgBoxStyle.Information, "Atencion!!")
            Exit Sub
        End If

        'VERIFICAMOS QUE LOS PERIODO TENGAN DATOS
        If cmb_Ejercicio_Obj.Text.Length <= 0 Then
            ' An empty year defaults to the current year, and an empty period defaults to the
            ' current month number.
            cmb_Ejercicio_Obj.Text = Date.Now.Year
        End If

        If cmb_Perido_Obj.Text.Length <= 0 Then
            ' The default month goes in as a number and still passes through NumMes below, like
            ' any value picked in the combo.
            cmb_Perido_Obj.Text = Date.Now.Month
        End If

        ' The year text converts implicitly to Integer; non-numeric text throws here, before the
        ' button is disabled.
        Ejerc_Sel = cmb_Ejercicio_Obj.Text
        Mes_Sel = NumMes(UCase(cmb_Perido_Obj.Text))

        ' These labels hold the period of the last summary load; CargarDatosDetalle reads them
        ' back, so detail rows follow this period even if the combos change afterwards.
        lblEjercicio.Text = Ejerc_Sel
        lblMes.Text = Mes_Sel

        '  Desahabilitamos Botones
        cmdRefrescar.Enabled = False
        ' Opens the loading window; the Finally block below always cancels it.
        miBackWorker.IniciarModal(2)


        Dim miDR As SqlDataReader = Nothing
        ' The reader, the loading window and the button are released even when the query or a
        ' row fails.
        Try
            ' The employee table, year and month all go to the stored-procedure wrapper, which
            ' returns one row per employee.
            miDR = COM_SPR_Comisiones_VtasPorAgente_Gral(dtVtsEmpleados, Ejerc_Sel, Mes_Sel)


            'LIMPIAMOS GRID
            dgGral.Rows.Clear()
            If miDR.HasRows = True Then

                While miDR.Read()

                    'CARGAMOS EL DGGRAL 
                    dgGral.Rows.Add(miDR.Item("Id_Empleado"),
                        Trim(miDR.Item("Nombre")),
                        Trim(miDR.Item("Clasificacion")),
                        CDbl(miDR.Item("ImporteVtaTotal")),
                        CDbl(miDR.Item("VolumenLtsVtaTotal")),
                        CDbl(miDR.Item("ImporteCobTotal")),
                        CDbl(miDR.Item("VolumenLtsCobTotal")),
                        CDbl(miDR.Item("ImporteVtaCtaPropia")),
                        CDbl(miDR.Item("VolumenLtsVtaCtaPropia")),
                        CDbl(miDR.Item("ImporteCobCtaPropia")),
                        CDbl(miDR.Item("VolumenLtsCobCtaPropia")),
                        CDbl(miDR.Item("ImporteVtaCtaCaptada")),
                        CDbl(miDR.Item("VolumenLtsVtaCtaCaptada")),
                        CDbl(miDR.Item("ImporteCobCtaCaptada")),
                        CDbl(miDR.Item("VolumenLtsCobCtaCaptada")),
                        CDbl(miDR.Item("ImporteVtaCtaAsignada")),
                        CDbl(miDR.Item("VolumenLtsVtaCtaAsignada")),
                        CDbl(miDR.Item("ImporteCobCtaAsignada")),
                        CDbl(miDR.Item("VolumenLtsCobCtaAsignada")),
                        CDbl(miDR.Item("ComisionTotal")),
                        CDbl(miDR.Item("ComisionCtaPropia")),
                        CDbl(miDR.Item("ComisionCtaCaptada")),
                        CDbl(miDR.Item("ComisionCtaAsignada")))


                    ' Each value was already converted with CDbl for the grid above, so a row with
                    ' a null numeric column fails at that Add before it reaches these sums, and
                    ' the Finally block still runs.
                    Suma_VtaVolumenTotal += miDR.Item("VolumenLtsVtaTotal")
                    Suma_VtaImporteTotal += miDR.Item("ImporteVtaTotal")

                    Suma_CobVolumenTotal += miDR.Item("VolumenLtsCobTotal")
                    Suma_CobImporteTotal += miDR.Item("ImporteCobTotal")

                    Suma_ComisionTotal += miDR.Item("ComisionTotal")

                    Suma_VtaVolumenCP += miDR.Item("VolumenLtsVtaCtaPropia")
                    Suma_VtaImporteCP += miDR.Item("ImporteVtaCtaPropia")
                    Suma_CobVolumenCP += miDR.Item("VolumenLtsCobCtaPropia")
                    Suma_CobImporteCP += miDR.Item("ImporteCobCtaPropia")
                    Suma_ComisionCP += miDR.Item("ComisionCtaPropia")

                    Suma_VtaVolumenCC += miDR.Item("VolumenLtsVtaCtaCaptada")
                    Suma_VtaImporteCC += miDR.Item("ImporteVtaCtaCaptada")
                    Suma_CobVolumenCC += miDR.Item("VolumenLtsCobCtaCaptada")
                    Suma_CobImporteCC += miDR.Item("ImporteCobCtaCaptada")
                    Suma_ComisionCC += miDR.Item("ComisionCtaCaptada")

                    Suma_VtaVolumenCA += miDR.Item("VolumenLtsVtaCtaAsignada")
                    Suma_VtaImporteCA += miDR.Item("ImporteVtaCtaAsignada")
                    Suma_CobVolumenCA += miDR.Item("VolumenLtsCobCtaAsignada")
                    Suma_CobImporteCA += miDR.Item("ImporteCobCtaAsignada")
                    Suma_ComisionCA += miDR.Item("ComisionCtaAsignada")


                    RegNum += 1

                End While


            End If

            ' Volumes use "N2" (group separators, two decimals); amounts use FormatCurrency with
            ' the current culture's currency symbol.
            txtVolumenTotal.Text = Format(Suma_VtaVolumenTotal, "N2")
            txtImporteTotal.Text = FormatCurrency(Suma_VtaImporteTotal, 2)

            txtVolumenCobTotal.Text = Format(Suma_CobVolumenTotal, "N2")
            txtTotalCobrado.Text = FormatCurrency(Suma_CobImporteTotal, 2)

            txtRetribucionTotal.Text = FormatCurrency(Suma_ComisionTotal, 2)

            txtVolumenVtaCtaPropia.Text = Format(Suma_VtaVolumenCP, "N2")
            txtImporteCtaPropia.Text = FormatCurrency(Suma_VtaImporteCP, 2)
            txtVolumenCobCtaPropia.Text = Format(Suma_CobVolumenCP, "N2")
            txtCobradoCtaPropia.Text = FormatCurrency(Suma_CobImporteCP, 2)
            txtRetribucionCtaPropia.Text = FormatCurrency(Suma_ComisionCP, 2)

            txtVolumenVtaCtaCaptada.Text = Format(Suma_VtaVolumenCC, "N2")
            txtImporteCtaCaptada.Text = FormatCurrency(Suma_VtaImporteCC, 2)
            txtVolumenCobCtaCaptada.Text = Format(Suma_CobVolumenCC, "N2")
            txtCobradoCtaCaptada.Text = FormatCurrency(Suma_CobImporteCC, 2)
            txtRetribucionCtaCaptada.Text = FormatCurrency(Suma_ComisionCC, 2)

            txtVolumenVtaCtaAsignada.Text = Format(Suma_VtaVolumenCA, "N2")
            txtImporteCtaAsignada.Text = FormatCurrency(Suma_VtaImporteCA, 2)
            txtVolumenCobCtaAsignada.Text = Format(Suma_CobVolumenCA, "N2")
            txtCobradoCtaAsignada.Text = FormatCurrency(Suma_CobImporteCA, 2)
            txtRetribucionCtaAsignada.Text = FormatCurrency(Suma_ComisionCA, 2)

            ' This guard prevents a division by zero. When the total commission is zero or less, the
            ' three percentage labels show 0 %.
            If Suma_ComisionTotal > 0 Then
                ' Convert.ToInt16 rounds to the nearest whole number, halves to even, so the
                ' shares may not add up to 100: three equal parts of 300 each give 33.33, shown as
                ' 33 %, 33 % and 33 %.
                PorcComCP.Text = Convert.ToInt16((Suma_ComisionCP / Suma_ComisionTotal) * 100).ToString & " %"
                PorcComCC.Text = Convert.ToInt16((Suma_ComisionCC / Suma_ComisionTotal) * 100).ToString & " %"

                PorcComCA.Text = Convert.ToInt16((Suma_ComisionCA / Suma_ComisionTotal) * 100).ToString & " %"
            Else
                PorcComCP.Text = "0 %"
                PorcComCC.Text = "0 %"
                PorcComCA.Text = "0 %"
            End If

            ' Convert.ToInt32 rounds totalEficienciaGral to a whole number before it becomes the
            ' progress control's value.
            cpbGral.Value = Convert.ToInt32(totalEficienciaGral)

            ' The title shows the product name followed by the number of rows read.
            Me.Text = My.Application.Info.ProductName & " (" & RegNum & ")" & " Registros Encontrados "
        Finally
            If miDR IsNot Nothing Then miDR.Close()
            miBackWorker.CancelarModal()
            cmdRefrescar.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Fills the detail boxes from the selected summary row, loads that employee's records and
    ''' shows the detail tab.
    ''' </summary>
    Private Sub dgGral_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGral.CellDoubleClick

        ' The row is taken from CurrentCell rather than from e.RowIndex, so a double-click on a
        ' column header still acts on the currently selected row.
        If ((Me.dgGral.CurrentCell.RowIndex <= (Me.dgGral.Rows.Count - 1)) And dgGral.Rows.Count >= 1) Then
            ' The employee id cell is read as text, upper-cased and then converted implicitly to
            ' Integer for the detail query.
            Dim Id_Empleado As Integer = UCase(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("Id_Empleado").Value.ToString)
            txtVendedor.Text = UCase(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("Nombre").Value.ToString)

            ' Cells are read by the grid's own column names, which differ from the query's field
            ' names (VolumenVtaTotal against VolumenLtsVtaTotal); renaming a grid column breaks
            ' this. FormatNumber turns the cell text back into a number.
            txtDetVolumenVta.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("VolumenVtaTotal").Value.ToString, 2)
            txtDetImporteVta.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("ImporteVtaTotal").Value.ToString, 2)
            txtDetVolumenCob.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("VolumenCobTotal").Value.ToString, 2)
            txtDetImporteCob.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("ImporteCobTotal").Value.ToString, 2)
            txtDetRetribucion.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("RetribucionTotal").Value.ToString, 2)



            txtDetVolumenVtaCP.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaPropia_VolumenVta").Value.ToString, 2)
            txtDetImporteVtaCP.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaPropia_ImporteVta").Value.ToString, 2)
            txtDetVolumenCobCP.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaPropia_VolumenCob").Value.ToString, 2)
            txtDetImporteCobCP.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaPropia_ImporteCob").Value.ToString, 2)
            txtDetRetribucionCP.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("RetribucionCtaPropia").Value.ToString, 2)

            txtDetVolumenVtaCC.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaCaptada_VolumenVta").Value.ToString, 2)
            txtDetImporteVtaCC.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaCaptada_ImporteVta").Value.ToString, 2)
            txtDetVolumenCobCC.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaCaptada_VolumenCob").Value.ToString, 2)
            txtDetImporteCobCC.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaCaptada_ImporteCob").Value.ToString, 2)
            txtDetRetribucionCC.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("RetribucionCtaCaptada").Value.ToString, 2)

            txtDetVolumenVtaCA.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaAsignada_VolumenVta").Value.ToString, 2)
            txtDetImporteVtaCA.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaAsignada_ImporteVta").Value.ToString, 2)
            txtDetVolumenCobCA.Text = FormatNumber(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaAsignada_VolumenCob").Value.ToString, 2)
            txtDetImporteCobCA.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("CtaAsignada_ImporteCob").Value.ToString, 2)
            txtDetRetribucionCA.Text = FormatCurrency(Me.dgGral.Rows(dgGral.CurrentCell.RowIndex).Cells("RetribucionCtaAsignada").Value.ToString, 2)

            ' The detail grid is loaded before the tab switch, so the detail tab opens already
            ' filled.
            CargarDatosDetalle(Id_Empleado)

            '   Si ha seleccionado un registro se mostrara el detalle
            CambioTab(2)

        End If
    End Sub

    ''' <summary>
    ''' Fills dgDetalle with one line per record for a single employee; unlike CargarDatos it does
    ''' not touch cmdRefrescar or any totals.
    ''' </summary>
    Public Sub CargarDatosDetalle(ByVal Id_Empleado As Integer)
        Dim RegNum As Integer = 0

        miBackWorker.IniciarModal(2)


        Dim miDR As SqlDataReader = Nothing
        Try
            ' Year and month come from the labels as text, that is, from the period of the last
            ' summary load.
            miDR = COM_SPR_Comisiones_VtasPorAgente_Det(Id_Empleado, lblEjercicio.Text, lblMes.Text)


            'LIMPIAMOS GRID
            dgDetalle.Rows.Clear()
            If miDR.HasRows = True Then

                While miDR.Read()


                    'CARGAMOS EL DGDETALLE 
                    dgDetalle.Rows.Add(miDR.Item("Id_Empresa"),
                                       Trim(miDR.Item("Sucursal")),
                                       Pub_Muestra_Fecha(miDR.Item("FechaPago"), 0),
                                       Trim(miDR.Item("Pago")),
                                       Pub_Muestra_Fecha(miDR.Item("FechaFactura"), 0),
                                       Trim(miDR.Item("Factura")),
                                       Trim(miDR.Item("Id_Cliente")),
                                       Trim(miDR.Item("NombreCliente")),
                                       Trim(miDR.Item("TipoCuenta")),
                                       CDbl(miDR.Item("VolumenLtsVenta")),
                                       CDbl(miDR.Item("ImporteVenta")),
                                       CDbl(miDR.Item("ImporteCobrado")))


                    RegNum += 1

                End While


            End If
        Finally
            ' The reader and the loading window are released even if a row fails to convert.
            If miDR IsNot Nothing Then miDR.Close()
            miBackWorker.CancelarModal()
        End Try


    End Sub


    ''' <summary>
    ''' Goes back to the summary tab without reloading, so the summary keeps its earlier values.
    ''' </summary>
    Private Sub CmdRegresar_Click(sender As Object, e As EventArgs) Handles CmdRegresar.Click
        CambioTab(1)
    End Sub

    Private Sub dgGral_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgGral.ColumnWidthChanged
        ' Recomputes the grouped header on every width change so the group captions stay aligned
        ' with their columns.
        ConfigurarEncabezadoAgrupado()

    End Sub

    Private Sub dgGral_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGral.CellContentClick

    End Sub

    Private Sub txtDetRetribucionCA_TextChanged(sender As Object, e As EventArgs) Handles txtDetRetribucionCA.TextChanged

    End Sub

    ''' <summary>
    ''' Export runs only when the detail grid has rows and the user answers Yes.
    ''' </summary>
    Private Sub Btn_ExportaDet_Excel_Click(sender As Object, e As EventArgs) Handles Btn_ExportaDet_Excel.Click
        If dgDetalle.Rows.Count > 0 Then
            If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
                ' Any error from here on jumps to Finalizacion, skipping the rest of the export.
                On Error GoTo Finalizacion

                miBackWorker.IniciarModal(2)
                Exporta_a_Excel(dgDetalle)
                miBackWorker.CancelarModal()

            End If

' Both a finished export and a No answer fall through to this label as well, so CancelarModal runs
' here even when no modal was opened.
Finalizacion:
            miBackWorker.CancelarModal()
            ' Err.Number is nonzero only when the jump came from an error, so the message appears
            ' only then.
            If Err.Number <> 0 Then MsgBox(Err.Description, , "Error ( Exportar a Excel )")
        End If


    End Sub

End Class
