''' <summary>
''' The cancellation report's queries (GetConsultaSP of consultaGeneralGastos) and its grid export.
''' </summary>
Public Class cancelacionesMovtos
    Inherits consultaGeneralGastos

    ''' <summary>Exports the grid as a formatted Excel table, as Exporta_a_Excel does.</summary>
    Public Sub ExportarGridAExcelConFormaTabla(Grid As DataGridView)
        Exporta_a_Excel(Grid)
    End Sub

End Class
