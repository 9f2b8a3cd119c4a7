' Stand-in for Crystal Reports' CrystalDecisions.Windows.Forms viewer, which needs the Crystal runtime:
' it shows the report's file name, its formula texts and its data in grids.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _titulo As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly _formulas As New DataGridView With {.Dock = DockStyle.Top, .Height = 110, .ReadOnly = True, .AllowUserToAddRows = False}
        Private ReadOnly _datos As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private _reportSource As Object

        Public Sub New()
            Controls.Add(_datos)
            Controls.Add(_formulas)
            Controls.Add(_titulo)
        End Sub

        ''' <summary>The ReportDocument to show.</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                Dim reporte = TryCast(value, ReportDocument)
                ' Only a ReportDocument is shown. Any other source, such as the report file path
                ' that the Crystal viewer would open itself, is just stored, and the grids keep
                ' what they showed before.
                If reporte Is Nothing Then Return
                _titulo.Text = reporte.FileName
                Dim formulas As New DataTable
                formulas.Columns.Add("Formula")
                formulas.Columns.Add("Texto")
                For Each formula In reporte.DataDefinition.FormulaFields
                    formulas.Rows.Add(formula.Name, formula.Text)
                Next
                _formulas.DataSource = formulas
                _datos.DataSource = reporte.Datos
            End Set
        End Property
    End Class

End Namespace
