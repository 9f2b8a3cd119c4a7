' Shows detail rows for the employee, year, month and option that the caller stores in the public
' fields before the form loads, and can export that grid to Excel. Load fills the grid from a data
' reader, or closes the form when nothing comes back.
Imports System.Data.SqlClient

Public Class frmDetalleKPI
    ''' <summary>
    ''' Set by the opening code before the form is shown; CargarDatos passes them as idEmpleado,
    ''' Anio, Mes, Opcion, in that order.
    ''' </summary>
    Public idEmpleado As Integer
    Public Mes As Integer
    Public Anio As Integer
    Public Opcion As Integer

    Private clase_FormatosExcel As New clase_FormatosExcel
    Private miBackWorker As New miBackWorker

    Private Sub frmDetalleKPI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim dataTable As New DataTable
        Dim sqlDatareader As Data.SqlClient.SqlDataReader

        sqlDatareader = Conexiones.COM_SPR_Comisiones_VtasPorAgente_Gral_Detalle(idEmpleado, Anio, Mes, Opcion)

        ' With no rows the reader is closed, a notice shown, and the form closed from inside its
        ' own Load.
        If sqlDatareader.HasRows Then
            dataTable.Load(sqlDatareader)
            dgv_detalle.DataSource = dataTable
        Else
            sqlDatareader.Close()
            MsgBox("No se encontraron datos", vbOKOnly + vbInformation, "Aviso")
            Me.Close()
        End If
    End Sub

    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click
        If dgv_detalle.Rows.Count > 0 Then
            If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel",
                              vbQuestion + vbYesNo,
                              "Exportar a Excel") = vbYes Then
                ' Any error during the export jumps to Finalizacion, so the modal started below is
                ' dismissed and the error shown when the export fails.
                On Error GoTo Finalizacion
                miBackWorker.IniciarModal(2)
                clase_FormatosExcel.ExportarGridAExcelConFormaTabla(dgv_detalle)
                miBackWorker.CancelarModal()
            End If
' Reached on every path inside the row check, including after a successful export and when the
' user answers No; Err.Number stays 0 then, so only a real error is shown.
Finalizacion:
            miBackWorker.CancelarModal()
            If Err.Number <> 0 Then MsgBox(Err.Description, , "Error ( Exportar a Excel )")
        End If
    End Sub

End Class
