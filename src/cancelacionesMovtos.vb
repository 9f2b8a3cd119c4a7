''' <summary>
''' The cancellation report's queries (GetConsultaSP of consultaGeneralGastos) and its grid export.
''' </summary>
Public Class cancelacionesMovtos
    Inherits consultaGeneralGastos

    ''' <summary>Exports the grid as a formatted Excel table through clase_FormatosExcel.</summary>
    Public Sub ExportarGridAExcelConFormaTabla(Grid As DataGridView)
        Call New clase_FormatosExcel().ExportarGridAExcelConFormaTabla(Grid)
    End Sub

End Class
