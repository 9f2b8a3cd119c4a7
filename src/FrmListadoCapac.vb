' Maintains a grid of records through the stored procedure com.ABC_ListadoCapacitaciones, sending
' @Opc 1 to list, 2 from the accept button and 3 from the delete button, each time with the same
' four parameters. After an add or delete call, the first cell of the first returned row is shown
' as a message and CargaInfo reloads the grid. Adding works as a mode: CmdAgregar reveals the
' description box and accept button and locks both other buttons until CmdAceptar succeeds.
Imports System.Data.SqlClient

Public Class FrmListadoCapac
    Dim consultaGenerica As New consultaGeneralGastos
    Private Sub FrmListadoCapac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargaInfo()
    End Sub

    Private Sub CargaInfo()
        Dim parametros As New Dictionary(Of String, Object) From {
    {"nameProcedure", "com.ABC_ListadoCapacitaciones"},
    {"@Opc", 1},
    {"@Descripcion", TxtDescripcion.Text.Trim},
    {"@Id", 0}
    }
        Dim tablaDatos As DataTable = consultaGenerica.GetConsultaSP(parametros)
        ' The DataSource is detached first because Rows.Clear throws on a data-bound grid.
        dgv_asesores.DataSource = Nothing
        dgv_asesores.Rows.Clear()
        dgv_asesores.DataSource = tablaDatos
    End Sub

    Private Sub CmdEliminar_Click(sender As Object, e As EventArgs) Handles CmdEliminar.Click
        If dgv_asesores.SelectedRows.Count > 0 Then
            Dim valorPrimeraColumna As Integer
            ' The Id comes from the first cell of the first selected row; an empty or non-numeric
            ' cell fails TryParse and shows the message instead of calling the procedure.
            If Integer.TryParse(Convert.ToString(dgv_asesores.SelectedRows(0).Cells(0).Value), valorPrimeraColumna) Then
                Dim parametros As New Dictionary(Of String, Object) From {
    {"nameProcedure", "com.ABC_ListadoCapacitaciones"},
    {"@Opc", 3},
    {"@Descripcion", TxtDescripcion.Text.Trim},
    {"@Id", valorPrimeraColumna}
    }
                Dim tablaDatos1 As DataTable = consultaGenerica.GetConsultaSP(parametros)
                MsgBox(tablaDatos1.Rows(0)(0).ToString())
                CargaInfo()
            Else
                MessageBox.Show("El registro seleccionado no contiene un número válido en la primera columna.")
            End If

        Else
            MessageBox.Show("No hay un registro seleccionado.")
        End If

    End Sub

    Private Sub CmdAgregar_Click(sender As Object, e As EventArgs) Handles CmdAgregar.Click
        TxtDescripcion.Visible = True
        CmdAceptar.Visible = True
        CmdEliminar.Enabled = False
        CmdAgregar.Enabled = False
    End Sub


    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        ' Whitespace-only text is rejected, so the form stays in add mode with the other buttons
        ' still disabled.
        If Not String.IsNullOrWhiteSpace(TxtDescripcion.Text.Trim) Then
            Dim parametros As New Dictionary(Of String, Object) From {
    {"nameProcedure", "com.ABC_ListadoCapacitaciones"},
    {"@Opc", 2},
    {"@Descripcion", TxtDescripcion.Text.Trim},
    {"@Id", 0}
    }
            Dim tablaDatos1 As DataTable = consultaGenerica.GetConsultaSP(parametros)
            MsgBox(tablaDatos1.Rows(0)(0).ToString())
            TxtDescripcion.Visible = False
            CmdAceptar.Visible = False
            ' Clearing here, before CargaInfo, means the reload sends an empty @Descripcion.
            TxtDescripcion.Clear()
            CmdEliminar.Enabled = True
            CmdAgregar.Enabled = True
            CargaInfo()
        Else
            MsgBox("La descripcion no puede estar vacia")

        End If


    End Sub
End Class
