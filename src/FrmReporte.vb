''' <summary>
''' Shows a report in its viewer, Visor; the caller loads the report, sets Visor.ReportSource and shows
''' the form.
''' </summary>
Public Class FrmReporte

End Class
