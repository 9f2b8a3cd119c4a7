''' <summary>
''' Checks the tax-data form for a movement, which shows the saved RFC, regime, CFDI use, payment
''' method and payment form on opening. Choosing a regime narrows the CFDI uses offered. Accepting
''' valid data saves it, so a second form for the same movement shows the new values. An invalid RFC
''' is refused with one message and nothing is stored.
''' </summary>
Public Class SolicitaRFCTests

    Private Shared Function Abrir(movimiento As String) As renmeRa.FrmSolicitaRFC
        ' Movimiento is set before Show, so the values loaded on display belong to that movement.
        Dim frm As New renmeRa.FrmSolicitaRFC With {.Movimiento = movimiento}
        frm.Show()
        Return frm
    End Function

    Private Shared Function Mostrado(frm As renmeRa.FrmSolicitaRFC) As String()
        Return {frm.txtRFC.Text, CStr(frm.cmb_regFiscal.SelectedValue), CStr(frm.cmb_cfdi.SelectedValue), CStr(frm.cmb_MetPago.SelectedValue), CStr(frm.cmb_FormaPago.SelectedValue)}
    End Function

    <Fact>
    Public Sub MuestraCambiaYGuardaLosDatosFiscales()
        ConServidor()
        Using frm = Abrir("1002")
            Assert.Equal({"GATL8011205T3", "612", "G03", "PUE", "04"}, Mostrado(frm))

            frm.cmb_regFiscal.SelectedValue = "605"
            ' Regime 605 narrows the CFDI uses to the two listed.
            Assert.Equal({"D01", "S01"}, frm.cmb_cfdi.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Clave"))))
            frm.cmb_cfdi.SelectedValue = "S01"
            frm.cmb_MetPago.SelectedValue = "PPD"
            frm.txtRFC.Text = "GALT8011205T3"
            Assert.Equal({"Datos fiscales guardados correctamente."}, Mensajes(Sub() Buscar(Of Button)(frm, "CmdAceptar").PerformClick()))
        End Using
        Using frm = Abrir("1002")
            ' The saved values come back on reopening; the payment form reads 99 although the test
            ' never set it.
            Assert.Equal({"GALT8011205T3", "605", "S01", "PPD", "99"}, Mostrado(frm))
        End Using
    End Sub

    <Fact>
    Public Sub CargaLosRegimenesUnaVezYLosUsosDelGuardado()
        ConServidor()
        Using frm As New renmeRa.FrmSolicitaRFC With {.Movimiento = "1001"}
            Dim cargas = 0
            ' The handler counts regime bindings during Show, and exactly one is expected.
            AddHandler frm.cmb_regFiscal.DataSourceChanged, Sub() cargas += 1
            frm.Show()
            Assert.Equal(1, cargas)
            Assert.Equal({"TNO0503152K7", "601", "G01", "PPD", "99"}, Mostrado(frm))
        End Using
    End Sub

    <Fact>
    Public Sub RechazaUnRFCInvalidoSinGuardar()
        ConServidor()
        Using frm = Abrir("1003")
            Assert.Equal("", frm.txtRFC.Text)
            frm.txtRFC.Text = "ABC123"
            Assert.Equal({"RFC invalido"}, Mensajes(Sub() Buscar(Of Button)(frm, "CmdAceptar").PerformClick()))
        End Using
        Using frm = Abrir("1003")
            ' The rejected RFC was not saved, so a fresh form for the same movement still shows an
            ' empty RFC.
            Assert.Equal("", frm.txtRFC.Text)
        End Using
    End Sub

End Class
