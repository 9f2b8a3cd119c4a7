' Stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine, which needs the Crystal runtime:
' only the members that the screens call. A report is its file name, its formula texts and its data;
' no .rpt file is read.
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: Load names its file, SetDataSource gives its data, the formulas get their texts.</summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public ReadOnly Property FileName As String
        Public ReadOnly Property DataDefinition As New DataDefinition
        ''' <summary>The data given with SetDataSource; Nothing before.</summary>
        Public ReadOnly Property Datos As DataTable

        ''' <summary>Opens the report of that file: its formulas and data start empty.</summary>
        Public Sub Load(filename As String)
            _FileName = filename
            _DataDefinition = New DataDefinition
            _Datos = Nothing
        End Sub

        Public Sub SetDataSource(dataTable As DataTable)
            _Datos = dataTable
        End Sub
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    ''' <summary>The report's formulas by name, in the order they were first named.</summary>
    Public Class FormulaFieldDefinitions
        Implements IEnumerable(Of FormulaFieldDefinition)

        Private ReadOnly _formulas As New List(Of FormulaFieldDefinition)

        ''' <summary>The formula of that name (any case); without an .rpt file every name is a formula.</summary>
        Default Public ReadOnly Property Item(name As String) As FormulaFieldDefinition
            Get
                Dim formula = _formulas.Find(Function(f) String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
                If formula Is Nothing Then
                    formula = New FormulaFieldDefinition(name)
                    _formulas.Add(formula)
                End If
                Return formula
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of FormulaFieldDefinition) Implements IEnumerable(Of FormulaFieldDefinition).GetEnumerator
            Return _formulas.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class FormulaFieldDefinition
        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
        Public Property Text As String = ""
    End Class

End Namespace
