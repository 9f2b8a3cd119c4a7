''' <summary>
''' Client picker: lists the clients whose name holds the filter; choosing one (Aceptar or a double
''' click) sets Glb_IdCliente and Glb_NombreCliente and closes.
''' </summary>
Public Class frmSelCliente

    Private Sub frmSelCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargaClientes()
    End Sub

    Private Sub txtNombre_TextChanged(sender As Object, e As EventArgs) Handles txtNombre.TextChanged
        CargaClientes()
    End Sub

    Private Sub CargaClientes()
        Grid.DataSource = New consultaGeneralGastos().GetConsultaSP(New Dictionary(Of String, Object) From {
            {"nameProcedure", "dbo.CLI_SP_ListaClientes"}, {"@Nombre", txtNombre.Text.Trim()}})
        Grid.AutoResizeColumns()
    End Sub

    Private Sub Elegir(sender As Object, e As EventArgs) Handles BtnAceptar.Click, Grid.CellDoubleClick
        If Grid.CurrentRow Is Nothing Then Return
        Glb_IdCliente = Grid.CurrentRow.Cells("Id_Cliente").Value.ToString()
        Glb_NombreCliente = Grid.CurrentRow.Cells("Nombre").Value.ToString()
        Close()
    End Sub

End Class
