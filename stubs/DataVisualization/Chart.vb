' Stand-in for System.Windows.Forms.DataVisualization, whose Mono build throws NotImplementedException:
' only the members that the screens call. A plain chart: it keeps its areas, legends, series and points
' and draws the first series' points as columns; the other settings are only kept.
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum LightStyle
        None
        Simplistic
        Realistic
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>Adds a point whose X value is its category label; returns its index.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(New DataPoint With {.AxisLabel = Convert.ToString(xValue), .YValues = yValue.Select(Function(y) Convert.ToDouble(y)).ToArray()})
            Return Count - 1
        End Function

        ''' <summary>Raised when points are added or cleared, so that the chart holding the series redraws.</summary>
        Friend Event Cambio()

        ''' <summary>
        ''' Only inserting and clearing points raise Cambio. Replacing a point through the indexer
        ''' or removing one does not, so the chart is not invalidated, whereas the real chart
        ''' redraws after any change to its data.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            RaiseEvent Cambio()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Cambio()
        End Sub
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String = ""
        Public Property YValues As Double() = {0}
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property ToolTip As String = ""
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    ''' <summary>A chart's series; the chart redraws when the points of one of them change.</summary>
    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Private ReadOnly grafica As Chart

        Friend Sub New(grafica As Chart)
            Me.grafica = grafica
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            AddHandler item.Points.Cambio, AddressOf grafica.Invalidate
        End Sub
    End Class

    Public Class ChartArea3DStyle
        Public Property Inclination As Integer
        Public Property LightStyle As LightStyle
    End Class

    Public Class Cursor
        Public Property SelectionColor As Color
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Axis
        Public Property Interval As Double
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Alignment As StringAlignment
        Public Property Docking As Docking
        Public Property BorderWidth As Integer
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As SeriesCollection

        Public Sub New()
            Series = New SeriesCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The first series' points as columns, scaled to the largest.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Series.Count = 0 OrElse Series(0).Points.Count = 0 Then Return
            Dim puntos = Series(0).Points
            ' The scale never drops below 1, so values that are all small, such as a largest value
            ' of 0.5, fill only half the height instead of the whole plot as the real chart's
            ' automatic axis would.
            Dim maximo = Math.Max(puntos.Max(Function(p) p.YValues(0)), 1)
            Dim ancho = ClientSize.Width / puntos.Count
            Using brocha As New SolidBrush(If(Series(0).Color.IsEmpty, Color.SteelBlue, Series(0).Color))
                For i = 0 To puntos.Count - 1
                    ' Negative values are drawn with zero height rather than below the axis as in
                    ' a real column chart. For example, with a largest value of 4 and a client
                    ' height of 210, a value of 2 is 2 / 4 * 200 = 100 pixels tall.
                    Dim alto = CSng(Math.Max(puntos(i).YValues(0), 0) / maximo * (ClientSize.Height - 10))
                    e.Graphics.FillRectangle(brocha, CSng(ancho * (i + 0.1)), ClientSize.Height - alto, CSng(ancho * 0.8), alto)
                Next
            End Using
        End Sub
    End Class

End Namespace
