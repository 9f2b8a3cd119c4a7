' Lets the user review and save the tax data (RFC, CFDI use, tax regime, payment form and payment
' method) tied to the value in Movimiento, using the stored procedure dbo.ValidaRFC_Prospecto for
' everything, with @opcion choosing the action. On load, the four combos are filled from catalogs
' and then preset from the saved record. Picking a tax regime reloads the CFDI-use catalog, and
' picking a payment method reloads the payment-form catalog. Accept checks the RFC format, sends
' the five values back and shows the procedure's reply.
Imports System.Text.RegularExpressions
Public Class FrmSolicitaRFC

    Dim _ClaseGenerica As consultasGenericasFacturacion = New consultasGenericasFacturacion()
    ''' <summary>
    ''' Must be set before the form is shown, because Load reads it to fetch the saved record and
    ''' Accept sends it with the values.
    ''' </summary>
    Public Movimiento As String

    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Me.Close()
    End Sub

    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        ' Row order is the contract with the procedure: RFC, CFDI use, tax regime, payment form,
        ' payment method. Rows are read by position, so reordering these Adds changes what gets
        ' saved.
        Dim DT As DataTable = New DataTable("VAL_NVARCHARS")
        DT.Columns.Add("VAL", GetType(String))
        DT.Rows.Add(Trim(txtRFC.Text))
        DT.Rows.Add(cmb_cfdi.SelectedValue.ToString)
        DT.Rows.Add(cmb_regFiscal.SelectedValue.ToString)
        DT.Rows.Add(cmb_FormaPago.SelectedValue.ToString)
        DT.Rows.Add(cmb_MetPago.SelectedValue.ToString)
        If ValidaRFC(txtRFC.Text.Trim()) Then
            Dim param = New Dictionary(Of String, Object) From {
                                           {"nameProcedure", "dbo.ValidaRFC_Prospecto"},
                                           {"@opcion", 2},
                                           {"@movimiento", Movimiento},
                                           {"@valores", DT}}
            ' Shows the first cell of the first result row as the procedure's message, then closes
            ' only on this path. A bad RFC keeps the form open.
            MsgBox(_ClaseGenerica.GetConsultaSP(param).Rows(0)(0).ToString)
            Me.Close()
        Else
            MessageBox.Show("RFC invalido")
        End If
    End Sub

    ''' <summary>
    ''' Takes 3–4 letters (Ñ and &amp; allowed), six digits and three alphanumerics after trimming
    ''' and upper-casing, e.g. "ABC010203XY1" (12 chars) or "ABCD010203XY1" (13). Lower-case input
    ''' therefore passes.
    ''' </summary>
    Private Function ValidaRFC(RFC As String)
        RFC = RFC.Trim().ToUpper()
        Dim regex As Regex = New Regex("^[A-ZÑ&]{3,4}\d{6}[A-Z0-9]{3}$")
        Return regex.IsMatch(RFC)
    End Function

    Private Sub FrmSolicitaRFC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Rellenar()
        CargarInfoCargada()
    End Sub

    ''' <summary>
    ''' Order matters. The regime (6) must be filled before CFDI use (5), and the payment method (8)
    ''' before the payment form (7), because options 5 and 7 read the parent combo's SelectedValue
    ''' as the filter. Reversed, that value would be Nothing and ToString would fail.
    ''' </summary>
    Private Sub Rellenar()
        CargarCombos(6)
        CargarCombos(5)
        CargarCombos(8)
        CargarCombos(7)
    End Sub

    Private Sub CargarCombos(opc As Integer)
        Dim DT As DataTable = New DataTable("VAL_NVARCHARS")
        DT.Columns.Add("VAL", GetType(String))
        Dim movimiento As String = ""
        If opc = 7 Then
            movimiento = cmb_MetPago.SelectedValue.ToString
        End If
        If opc = 5 Then
            movimiento = cmb_regFiscal.SelectedValue.ToString
        End If
        Dim param = New Dictionary(Of String, Object) From {
                                            {"nameProcedure", "dbo.ValidaRFC_Prospecto"},
                                            {"@opcion", opc},
                                            {"@movimiento", movimiento},
                                            {"@valores", DT}}
        Dim dtCatalogo As DataTable = _ClaseGenerica.GetConsultaSP(param)

        Select Case opc
            Case 5
                cmb_cfdi.DataSource = dtCatalogo
                cmb_cfdi.DisplayMember = "Descripcion"
                cmb_cfdi.ValueMember = "Clave"
            Case 6
                cmb_regFiscal.DataSource = dtCatalogo
                cmb_regFiscal.DisplayMember = "Descripcion"
                cmb_regFiscal.ValueMember = "Clave"
            Case 7
                cmb_FormaPago.DataSource = dtCatalogo
                cmb_FormaPago.DisplayMember = "Descripcion"
                cmb_FormaPago.ValueMember = "Clave"
            Case 8
                cmb_MetPago.DataSource = dtCatalogo
                cmb_MetPago.DisplayMember = "Descripcion"
                cmb_MetPago.ValueMember = "Clave"
        End Select

    End Sub

    ''' <summary>
    ''' Rebinds the payment-form list to the catalog for the chosen method, so any earlier
    ''' payment-form selection is replaced.
    ''' </summary>
    Private Sub cmb_MetPago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_MetPago.SelectedIndexChanged
        Dim DT As DataTable = New DataTable("VAL_NVARCHARS")
        DT.Columns.Add("VAL", GetType(String))
        Dim param = New Dictionary(Of String, Object) From {
                                            {"nameProcedure", "dbo.ValidaRFC_Prospecto"},
                                            {"@opcion", 7},
                                            {"@movimiento", cmb_MetPago.SelectedValue.ToString()},
                                            {"@valores", DT}}
        Dim dtCatalogo As DataTable = _ClaseGenerica.GetConsultaSP(param)

        cmb_FormaPago.DataSource = dtCatalogo
        cmb_FormaPago.DisplayMember = "Descripcion"
        cmb_FormaPago.ValueMember = "Clave"
    End Sub

    ''' <summary>
    ''' Expects at least one row with columns 0 RFC, 1 CFDI use, 2 regime, 3 payment form, 4 payment
    ''' method. Null or empty values leave the combo's default.
    ''' </summary>
    Private Sub CargarInfoCargada()
        Dim DT As DataTable = New DataTable("VAL_NVARCHARS")
        DT.Columns.Add("VAL", GetType(String))

        Dim param = New Dictionary(Of String, Object) From {
                                           {"nameProcedure", "dbo.ValidaRFC_Prospecto"},
                                           {"@opcion", 9},
                                           {"@movimiento", Movimiento},
                                           {"@valores", DT}}
        Dim dtInfo As DataTable = _ClaseGenerica.GetConsultaSP(param)
        txtRFC.Text = dtInfo.Rows(0)(0).ToString
        ' Parents are set before children: setting the regime or method fires its
        ' SelectedIndexChanged, which rebinds the child list. Setting the child first would have
        ' its choice wiped.
        If Not IsDBNull(dtInfo.Rows(0)(2)) AndAlso Not String.IsNullOrEmpty(dtInfo.Rows(0)(2).ToString) Then
            cmb_regFiscal.SelectedValue = dtInfo.Rows(0)(2).ToString
        End If
        If Not IsDBNull(dtInfo.Rows(0)(1)) AndAlso Not String.IsNullOrEmpty(dtInfo.Rows(0)(1).ToString) Then
            cmb_cfdi.SelectedValue = dtInfo.Rows(0)(1).ToString
        End If
        If Not IsDBNull(dtInfo.Rows(0)(4)) AndAlso Not String.IsNullOrEmpty(dtInfo.Rows(0)(4).ToString) Then
            cmb_MetPago.SelectedValue = dtInfo.Rows(0)(4).ToString
        End If
        If Not IsDBNull(dtInfo.Rows(0)(3)) AndAlso Not String.IsNullOrEmpty(dtInfo.Rows(0)(3).ToString) Then
            cmb_FormaPago.SelectedValue = dtInfo.Rows(0)(3).ToString
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the CFDI-use list to the catalog allowed for the chosen regime, which replaces any
    ''' earlier CFDI selection.
    ''' </summary>
    Private Sub cmb_regFiscal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_regFiscal.SelectedIndexChanged
        Dim DT As DataTable = New DataTable("VAL_NVARCHARS")
        DT.Columns.Add("VAL", GetType(String))
        Dim param = New Dictionary(Of String, Object) From {
                                            {"nameProcedure", "dbo.ValidaRFC_Prospecto"},
                                            {"@opcion", 5},
                                            {"@movimiento", cmb_regFiscal.SelectedValue.ToString()},
                                            {"@valores", DT}}
        Dim dtCatalogo As DataTable = _ClaseGenerica.GetConsultaSP(param)

        cmb_cfdi.DataSource = dtCatalogo
        cmb_cfdi.DisplayMember = "Descripcion"
        cmb_cfdi.ValueMember = "Clave"
    End Sub
End Class
