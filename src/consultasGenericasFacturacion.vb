''' <summary>
''' The invoicing screens' name for consultaGeneralGastos: the same GetConsultaSP.
''' </summary>
Public Class consultasGenericasFacturacion
    Inherits consultaGeneralGastos
End Class
