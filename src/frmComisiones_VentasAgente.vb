' Declares the grid text columns of a Windows Forms form, made by the designer, and the private
' class-level fields that hold its working tables, a grid row, a data row, two numeric totals and
' two integer selectors.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmComisiones_VentasAgente
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImporteCobTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VolumenCobTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The Cta columns repeat one four-column pattern, ImporteVta, VolumenVta, ImporteCob and
    ''' VolumenCob, once each for the Propia, Captada and Asignada prefixes.
    ''' </summary>
    Friend WithEvents CtaPropia_ImporteVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaPropia_VolumenVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaPropia_ImporteCob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaPropia_VolumenCob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaCaptada_ImporteVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaCaptada_VolumenVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaCaptada_ImporteCob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaCaptada_VolumenCob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaAsignada_ImporteVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaAsignada_VolumenVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaAsignada_ImporteCob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaAsignada_VolumenCob As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The Retribucion columns follow the same prefixes: one total plus one column per Cta group.
    ''' </summary>
    Friend WithEvents RetribucionTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RetribucionCtaPropia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RetribucionCtaCaptada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RetribucionCtaAsignada As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Objetos para manipulación de información"

    ''' <summary>
    ''' Dim at class level makes these fields Private, visible in every partial file of this class
    ''' but nowhere else.
    ''' </summary>
    Dim opc As Integer
    ''' <summary>
    ''' Each DataTable starts as Nothing, so code that reads one before it is assigned must handle
    ''' Nothing.
    ''' </summary>
    Dim dtVtsRegiones As DataTable
    Dim dtVtsZonas, dtVtsSucursales As DataTable
    Dim dtVtsEmpleados As DataTable
    Dim totalRow As DataGridViewRow
    ''' <summary>
    ''' Both Double totals start at 0 when the form is created.
    ''' </summary>
    Dim totalEficienciaGral As Double
    Dim totalEficienciaCredito As Double
    Dim iSelectTab As Integer
    Dim RowTemDetalle As DataRow

#End Region

End Class
