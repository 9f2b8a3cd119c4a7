''' <summary>
''' A Windows Forms screen that compares accounting figures for a branch, client, currency and date
''' range. It runs one of two queries, depending on which tab is showing. The general tab fills
''' GridGral with one row per branch and account: debit and credit pairs and their differences. The
''' detail tab fills Grid with invoice lines and the amounts of their sales and warehouse policy
''' entries. The client box validates and pads the typed number, then looks up the client name. The
''' export button sends whichever grid is showing to Excel.
''' </summary>
Public Class frmCompulsaFactDiariaDet
    Dim Periodo1 As String
    Dim Periodo2 As String
    Dim Periodo3 As String
    Dim Periodo4 As String
    Dim Periodo5 As String
    Dim TotSaldo As Decimal
    Dim TotSaldoNormal As Decimal
    Dim TotSaldoVencido As Decimal
    Dim TotSaldoxAplicar As Decimal
    Dim TotSaldo1 As Decimal
    Dim TotSaldo2 As Decimal
    Dim TotSaldo3 As Decimal
    Dim TotSaldo4 As Decimal
    Dim TotSaldo5 As Decimal
    Dim iMon As Integer
    Dim Cliente As String
    Dim NombreCliente As String
    Dim RowTemDetalle As DataRow
    Private Sub FormateaGrid()
    End Sub

    Private Sub frmCompulsaFactDiariaDet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VOficina.btnMostrar(cmdRefrescar)
        iMon = 0
        FormateaGrid()
        ' CboOrdenConsulta must already hold items from the designer, because setting
        ' SelectedIndex to 0 on an empty combo throws. The currency combo is filled from the
        ' MONEDA catalog before "MXN" is selected, so that value can match an item.
        pubRellenarCboSucursales(CboSucursalConsulta, True, Glb_TipoSucursales_Contabilidad)
        CboOrdenConsulta.SelectedIndex = 0
        pubRellenarCboCatalogos(CboMoneda, "MONEDA", False)
        CboMoneda.SelectedValue = "MXN"
        iMon = 1
    End Sub

    Private Sub frmCompulsaFactDiariaDet_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        On Error Resume Next
        ' This keeps the tab control filling the height below the filter frame. Any error from the
        ' assignment is ignored, and the previous height then stays.
        SSTab.Height = Me.Height - FrameConsultas.Height - 30
    End Sub

    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        ' Only the tab name decides which query runs, so any tab other than TabGral loads the
        ' detail grid.
        If SSTab.SelectedTab.Name = "TabGral" Then
            RellenaGridGral()
        Else
            RellenaGrid()
        End If
    End Sub
    Private Sub RellenaGrid()
        Dim Resp As SqlClient.SqlDataReader
        Dim NumReg As Integer
        Dim TmpCliente As String
        Dim TmpMoneda As String
        Dim TmpSucursal As String

        TmpCliente = ""
        ' Text that is blank or only spaces is sent as an empty string; other text is sent as
        ' typed, without trimming.
        If Len(Trim(txtCliente.Text)) = 0 Then
            TmpCliente = ""
        Else
            TmpCliente = txtCliente.Text
        End If
        TmpMoneda = UCase(Trim(CboMoneda.SelectedValue))

        If Trim(UCase(CboSucursalConsulta.Text)) = "TODOS" Or Trim(UCase(CboSucursalConsulta.Text)) = "TODAS" Or Trim(UCase(CboSucursalConsulta.Text)) = "0" Then
            TmpSucursal = "0"
        Else
            TmpSucursal = CboSucursalConsulta.Text
        End If
        ' The start and end pickers go through the same date formatter, with the flags 1 and 2
        ' respectively.
        Resp = CONTA_SP_COMPULSA_CTAS_CLI_DET_1(TmpSucursal, TmpCliente, TmpMoneda, Pub_FechayHora_Str(DpFechaIni.Value, 1), Pub_FechayHora_Str(DpFechaFin.Value, 2))
        NumReg = 0
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The grid is cleared before reading, so each refresh replaces the earlier rows rather
        ' than adding to them.
        Grid.Rows.Clear()
        Me.Barra.Value = 0
        If Resp.HasRows Then  'SI HAY DATOS ENTONCES:
            Do While Resp.Read
                ' Maximum stays one above the row count, so the increment below stays in range.
                ' For example, on the first row Value goes 0 to 1 and Maximum becomes 2; on the
                ' second, Value goes 1 to 2 and Maximum becomes 3.
                Me.Barra.Value = NumReg
                ' Values are added in the grid's column order. Text codes are trimmed, dates
                ' become dd/MM/yyyy, and most amounts are formatted to two decimals.
                Grid.Rows.Add(Trim(Resp("Movimiento_Fact")), Trim(Resp("Movimiento_ReFact")), Trim(Resp("OC")), Trim(Resp("Sucursal")), Format(Resp("Fecha_Fact"), "dd/MM/yyyy"), Format(Resp("Fecha_ReFact"), "dd/MM/yyyy"), Resp("año"), Resp("mes"), Resp("dia"), Resp("año_mes"), Resp("Id_Vendedor"), Resp("Vendedor"), Resp("Id_Cliente"), Resp("Cliente"), Resp("Division"), Resp("Depto"), Resp("Familia"), Resp("Articulo"), Resp("Descripcion"), Resp("Unidad_Vta"), Resp("TipoDocto"), Resp("Folio"), Resp("Cantidad"), Resp("Capo"), Resp("Litros"), FormatNumber(Resp("Precio"), 2), FormatNumber(Resp("iva"),), FormatNumber(Resp("Importe_Con_Iva"), 2), FormatNumber(Resp("Importe_Sin_Iva"), 2), FormatNumber(Resp("Importe_Costo"), 2), FormatNumber(Resp("Importe_Costo_Canc"), 2), Resp("Estatus"), Format(Resp("Cancelacion_Factura"), "dd/MM/yyyy"), Trim(Resp("PolizaVta")), Trim(Resp("SerieVta")), Trim(Resp("NumeroVta")), Trim(Resp("Id_CuentaCtbPV")), FormatNumber(Resp("DebePolizaPV"), 2), FormatNumber(Resp("HaberPolizaPV"), 2), Trim(Resp("PolizaAlmacen")), Trim(Resp("SerieAlmacen")), Trim(Resp("NumeroAlmacen")), Trim(Resp("Id_CuentaCtbPA")), FormatNumber(Resp("DebePolizaPA"), 2), FormatNumber(Resp("HaberPolizaPA"), 2))

                NumReg = NumReg + 1
                Me.Barra.Value += 1
                Me.Barra.Maximum = NumReg + 1
            Loop
        End If
        Resp.Close()

        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Barra.Value = Me.Barra.Maximum
        ' The title shows the number of rows read, which is 0 when the query returns nothing.
        Me.Text = My.Application.Info.ProductName & " (" & NumReg & ") Registros Encontrados "
    End Sub
    Private Sub RellenaGridGral()
        Dim Resp As SqlClient.SqlDataReader
        Dim NumReg As Integer
        Dim TmpCliente As String
        Dim TmpMoneda As String
        Dim TmpSucursal As String
        Dim iDetPorSucursal As Integer

        iDetPorSucursal = 0
        TmpCliente = ""
        If Len(Trim(txtCliente.Text)) = 0 Then
            TmpCliente = ""
        Else
            TmpCliente = txtCliente.Text
        End If
        TmpMoneda = UCase(Trim(CboMoneda.SelectedValue))

        If Trim(UCase(CboSucursalConsulta.Text)) = "TODOS" Or Trim(UCase(CboSucursalConsulta.Text)) = "TODAS" Or Trim(UCase(CboSucursalConsulta.Text)) = "0" Then
            TmpSucursal = "0"
        Else
            TmpSucursal = CboSucursalConsulta.Text
        End If

        ' The checkbox reaches the query as 1 when checked and 0 when not. It is only visible on
        ' the general tab.
        If chkDetxSucursal.Checked = True Then
            iDetPorSucursal = 1
        Else
            iDetPorSucursal = 0
        End If

        Resp = CONTA_SP_COMPULSA_CTAS_CLI_DET(TmpSucursal, TmpCliente, TmpMoneda, Pub_FechayHora_Str(DpFechaIni.Value, 1), Pub_FechayHora_Str(DpFechaFin.Value, 2), iDetPorSucursal)

        NumReg = 0
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        GridGral.Rows.Clear()
        Me.Barra.Value = 0
        If Resp.HasRows Then  'SI HAY DATOS ENTONCES:
            Do While Resp.Read
                Me.Barra.Value = NumReg
                ' Each row holds the branch and account, a Debe/Haber pair, a DebeP/HaberP pair
                ' and the dif_Debe/dif_Haber columns, all as returned by the query.
                GridGral.Rows.Add(
                    Trim(Resp("Id_Sucursal")),
                    Trim(Resp("Id_CuentaCtb")),
                    FormatNumber(Resp("Debe"), 2),
                    FormatNumber(Resp("Haber"), 2),
                    FormatNumber(Resp("DebeP"), 2),
                    FormatNumber(Resp("HaberP"), 2),
                    FormatNumber(Resp("dif_Debe"), 2),
                    FormatNumber(Resp("dif_Haber"), 2)
                )

                NumReg = NumReg + 1
                Me.Barra.Value += 1
                Me.Barra.Maximum = NumReg + 1
            Loop
        End If
        Resp.Close()

        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Barra.Value = Me.Barra.Maximum
        Me.Text = My.Application.Info.ProductName & " (" & NumReg & ") Registros Encontrados "
    End Sub
    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click
        ' Nothing is exported unless the user answers Yes.
        Dim Resp As MsgBoxResult = MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel")
        If Resp = MsgBoxResult.Yes Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Exports the grid of the tab that is showing, by the same rule as the refresh.
            Exporta_a_Excel(If(SSTab.SelectedTab.Name = "TabGral", GridGral, Grid))
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        ' Reset closes any files opened through the Visual Basic FileOpen functions before the
        ' form closes.
        Reset()
        Me.Close()
    End Sub

    Private Sub txtCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCliente.TextChanged
        ' Any non-numeric, non-blank text clears the whole box, so one typed letter wipes the
        ' entry. Values such as "1.5" or "-3" pass, because IsNumeric accepts them.
        If Not IsNumeric(txtCliente.Text) And Trim(txtCliente.Text) <> "" Then
            txtCliente.Text = ""
        End If
    End Sub
    Private Sub TxtCliente_GotFocus(sender As Object, e As EventArgs) Handles txtCliente.GotFocus
        pubResalta(txtCliente)
    End Sub
    Private Sub TxtCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCliente.KeyDown
        If IsNumeric(txtCliente.Text) Then
            ' Pressing Enter pads the number to four digits, so 42 becomes "0042". Focus then
            ' moves to the search button, which fires LostFocus and re-pads the number to six
            ' digits.
            If e.KeyCode = Keys.Enter And IsNumeric(txtCliente.Text) Then
                txtCliente.Text = String.Format("{0:0000}", CInt(txtCliente.Text))
                BtnBuscarCliente.Focus()
            End If
        End If
    End Sub
    Private Sub TxtCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCliente.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' This keeps the Enter character out of the text box; KeyDown has already acted on the
            ' key.
            e.Handled = True
        End If
    End Sub

    Private Sub TxtCliente_LostFocus(sender As Object, e As EventArgs) Handles txtCliente.LostFocus
        ' Non-numeric text becomes "000000" so the CInt below can convert it. For example, 42 is
        ' shown as "000042", and the trailing "CLIENTE" argument is not used by the format string.
        If Not IsNumeric(txtCliente.Text) Then
            txtCliente.Text = "000000"
        End If
        txtCliente.Text = String.Format("{0:000000}", CInt(txtCliente.Text), "CLIENTE")
        CargaDatosCliente()
    End Sub
    Private Sub CargaDatosCliente()
        Dim DatosCliente As Array
        ' Element 0 equal to "1" means the client was found, and element 1 then holds the name.
        ' Any other flag shows "NO LOCALIZADO".
        DatosCliente = TraeDatosCliente(txtCliente.Text.Trim, CboMoneda.SelectedValue, "", 1, "", "")
        If DatosCliente(0).ToString.Trim = "1" Then
            txtNombreCliente.Text = DatosCliente(1)
        Else
            txtNombreCliente.Text = "NO LOCALIZADO"
        End If
    End Sub
    Private Sub BtnBuscarCliente_Click(sender As Object, e As EventArgs) Handles BtnBuscarCliente.Click
        On Error Resume Next

        ' After the selection dialog closes, the id and name come from the global variables.
        ' Setting the text also runs the TextChanged check, and any error is ignored.
        frmSelCliente.ShowDialog()
        txtCliente.Text = Glb_IdCliente
        txtNombreCliente.Text = Glb_NombreCliente
        cmdRefrescar.Focus()
    End Sub


    Private Sub GridGral_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridGral.CellContentClick

    End Sub

    Private Sub SSTab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SSTab.SelectedIndexChanged
        ' The branch-detail checkbox is hidden on the detail tab, since only the general query
        ' takes it.
        If SSTab.SelectedTab.Name = "TabDet" Then
            chkDetxSucursal.Visible = False
        Else
            chkDetxSucursal.Visible = True

        End If

    End Sub
End Class
