''' <summary>
''' Exercises the training list screen against the test server, reading each grid row's second cell
''' as its description. The test adds a description and expects one message and one more row, then
''' selects that row and deletes it, which must bring back the starting list exactly. Because the
''' delete restores the list, the last step can compare against the same starting list: accepting an
''' empty description shows its refusal and changes nothing.
''' </summary>
Public Class ListadoCapacitacionesTests

    Private Shared Function Descripciones(frm As renmeRa.FrmListadoCapac) As List(Of String)
        ' Cell 1 is the description column; the list keeps the grid's row order.
        Return frm.dgv_asesores.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()
    End Function

    <Fact>
    Public Sub ListaAgregaRechazaLaVaciaYElimina()
        ConServidor()
        Using frm As New renmeRa.FrmListadoCapac
            frm.Show()
            Dim antes = Descripciones(frm)
            Assert.NotEmpty(antes)

            Buscar(Of Button)(frm, "CmdAgregar").PerformClick()
            frm.TxtDescripcion.Text = "Manejo defensivo de autotanques"
            Assert.Single(Mensajes(Sub() Buscar(Of Button)(frm, "CmdAceptar").PerformClick()))
            Assert.Equal(antes.Count + 1, Descripciones(frm).Count)
            Assert.Contains("Manejo defensivo de autotanques", Descripciones(frm))

            frm.dgv_asesores.Rows(Descripciones(frm).IndexOf("Manejo defensivo de autotanques")).Selected = True
            Assert.Single(Mensajes(Sub() Buscar(Of Button)(frm, "CmdEliminar").PerformClick()))
            ' Comparing whole lists checks that only the added row went away.
            Assert.Equal(antes, Descripciones(frm))

            Buscar(Of Button)(frm, "CmdAgregar").PerformClick()
            Assert.Equal({"La descripcion no puede estar vacia"}, Mensajes(Sub() Buscar(Of Button)(frm, "CmdAceptar").PerformClick()))
            Assert.Equal(antes, Descripciones(frm))
        End Using
    End Sub

End Class
