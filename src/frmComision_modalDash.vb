''' <summary>
''' The seven measures of the KPI dashboard for one employee and period; each opens its records in
''' frmDetalleKPI. The caller sets idEmpleado, Mes and Anio before showing it.
''' </summary>
Public Class frmComision_modalDash
    Public idEmpleado As Integer
    Public Mes As Integer
    Public Anio As Integer

    Private Sub frmComision_modalDash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Empleado " & idEmpleado & " (" & Mes & "/" & Anio & ")"
    End Sub

    ''' <summary>Each button's Tag is its measure's Opcion, 1-7 in the dashboard's column order.</summary>
    Private Sub btnMedida_Click(sender As Object, e As EventArgs) Handles btnAgenda.Click, btnCensos.Click, btnControlInfo.Click, btnCotizaciones.Click, btnCobranza.Click, btnPrecios.Click, btnCapacitaciones.Click
        Using detalle As New frmDetalleKPI
            detalle.idEmpleado = idEmpleado
            detalle.Mes = Mes
            detalle.Anio = Anio
            detalle.Opcion = CInt(CType(sender, Button).Tag)
            detalle.ShowDialog(Me)
        End Using
    End Sub
End Class
