' Stand-in for System.Windows.Forms.DataVisualization, whose Mono build throws NotImplementedException:
' only the members that frmMotivosCancelaciones calls. The chart draws its series as columns in its
' first chart area, with the axes' labels and grid lines, the legend, and the points' tooltips.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions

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

    ''' <summary>Elements in order; adding or clearing redraws the chart.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly _cambio As Action

        Friend Sub New(cambio As Action)
            _cambio = cambio
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _cambio()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _cambio()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Friend Sub New(cambio As Action)
            MyBase.New(cambio)
        End Sub

        ''' <summary>Adds a point whose X value is its category label; returns its index.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(New DataPoint With {.AxisLabel = Convert.ToString(xValue), .YValues = yValue.Select(Function(y) Convert.ToDouble(y)).ToArray()})
            Return Count - 1
        End Function
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String = ""
        Public Property YValues As Double() = {0}
    End Class

    Public Class Series
        Friend Grafica As Chart
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        ''' <summary>Shown over a column; #AXISLABEL, #VALY and #VALY{format} take the point's values.</summary>
        Public Property ToolTip As String = ""
        Public ReadOnly Property Points As New DataPointCollection(Sub() Grafica?.Redibujar())
    End Class

    Public Class ChartArea3DStyle
        Public Property Inclination As Integer = 30
        Public Property LightStyle As LightStyle = LightStyle.Simplistic
    End Class

    Public Class Cursor
        Public Property SelectionColor As Color = Color.LightGray
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Axis
        ''' <summary>A label every Interval categories; 0 leaves out those that would overlap.</summary>
        Public Property Interval As Double
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    ''' <summary>The plot; its border is only drawn with a border dash style, as in the original.</summary>
    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Black
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property Docking As Docking = Docking.Right
        Public Property BorderWidth As Integer = 1
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As ChartElementCollection(Of Series)
        Private _iniciando As Boolean
        Private ReadOnly _columnas As New List(Of (Rect As RectangleF, Serie As Series, Punto As DataPoint))
        Private ReadOnly _tooltip As New ToolTip()
        Private _textoTooltip As String = ""

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
            ChartAreas = New ChartElementCollection(Of ChartArea)(AddressOf Redibujar)
            Legends = New ChartElementCollection(Of Legend)(AddressOf Redibujar)
            Series = New ChartElementCollection(Of Series)(
                Sub()
                    For Each s In Series
                        s.Grafica = Me
                    Next
                    Redibujar()
                End Sub)
        End Sub

        ''' <summary>Draws the chart again; the tooltip of a column that may be gone is hidden.</summary>
        Friend Sub Redibujar()
            If _textoTooltip <> "" Then _tooltip.Hide(Me)
            _textoTooltip = ""
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _iniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _iniciando = False
            Redibujar()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _columnas.Clear()
            If _iniciando OrElse ChartAreas.Count = 0 Then Return
            Dim g = e.Graphics
            Dim area = ChartAreas(0)
            Dim series = Me.Series.Where(Function(s) s.ChartArea = "" OrElse s.ChartArea = area.Name).ToList()
            Dim zona As RectangleF = ClientRectangle
            zona.Inflate(-6, -6)
            If Legends.Count > 0 AndAlso series.Count > 0 Then zona = DibujarLeyenda(g, Legends(0), series, zona)

            Dim n = series.Select(Function(s) s.Points.Count).DefaultIfEmpty(0).Max()
            Dim etiquetas = Enumerable.Range(0, n).Select(Function(i) series.First(Function(s) s.Points.Count > i).Points(i).AxisLabel).ToList()
            Dim maximo = series.SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)).DefaultIfEmpty(0).Max()
            Dim paso = PasoRedondo(If(maximo > 0, maximo, 1) / 5)
            Dim tope = Math.Ceiling(If(maximo > 0, maximo, 1) / paso) * paso

            ' Room for the Y labels on the left and the rotated X labels below.
            Dim angulo = area.AxisX.LabelStyle.Angle * Math.PI / 180
            Dim anchoY = Enumerable.Range(0, CInt(tope / paso) + 1).Select(Function(i) g.MeasureString((i * paso).ToString("G"), Font).Width).Max()
            Dim tamaños = etiquetas.Select(Function(t) g.MeasureString(t, Font)).ToList()
            Dim altoX = tamaños.Select(Function(t) CSng(t.Width * Math.Abs(Math.Sin(angulo)) + t.Height * Math.Abs(Math.Cos(angulo)))).DefaultIfEmpty(0).Max()
            Dim plot As New RectangleF(zona.Left + anchoY + 4, zona.Top + Font.Height / 2, zona.Width - anchoY - 4, zona.Height - altoX - 4 - Font.Height / 2)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            If Not area.BackColor.IsEmpty Then g.FillRectangle(New SolidBrush(area.BackColor), plot)

            Using rejillaY = Pluma(area.AxisY.MajorGrid), rejillaX = Pluma(area.AxisX.MajorGrid)
                For i = 0 To CInt(tope / paso)
                    Dim y = plot.Bottom - CSng(i * paso / tope) * plot.Height
                    If area.AxisY.MajorGrid.Enabled Then g.DrawLine(rejillaY, plot.Left, y, plot.Right, y)
                    g.DrawString((i * paso).ToString("G"), Font, Brushes.Black, plot.Left - 3, y, New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center})
                Next
                Dim ranura = plot.Width / Math.Max(n, 1)
                Dim salto = If(area.AxisX.Interval > 0, CInt(area.AxisX.Interval),
                               Math.Max(1, CInt(Math.Ceiling(tamaños.Select(Function(t) t.Width * Math.Abs(Math.Cos(angulo)) + t.Height * Math.Abs(Math.Sin(angulo))).DefaultIfEmpty(0).Max() / ranura))))
                For i = 0 To n - 1 Step salto
                    Dim x = plot.Left + ranura * (i + 0.5F)
                    If area.AxisX.MajorGrid.Enabled Then g.DrawLine(rejillaX, x, plot.Top, x, plot.Bottom)
                    Dim estado = g.Save()
                    g.TranslateTransform(x, plot.Bottom + 3)
                    g.RotateTransform(area.AxisX.LabelStyle.Angle)
                    Dim formato As New StringFormat With {.Alignment = If(angulo < 0, StringAlignment.Far, If(angulo > 0, StringAlignment.Near, StringAlignment.Center)),
                                                          .LineAlignment = If(angulo = 0, StringAlignment.Near, StringAlignment.Center)}
                    g.DrawString(etiquetas(i), Font, Brushes.Black, 0, 0, formato)
                    g.Restore(estado)
                Next

                For k = 0 To series.Count - 1
                    Dim s = series(k)
                    Dim ancho = ranura * 0.8F / series.Count
                    For i = 0 To s.Points.Count - 1
                        Dim alto = CSng(Math.Max(0, s.Points(i).YValues(0)) / tope) * plot.Height
                        Dim rect As New RectangleF(plot.Left + ranura * (i + 0.1F) + ancho * k, plot.Bottom - alto, ancho, alto)
                        g.FillRectangle(New SolidBrush(If(s.Color.IsEmpty, Color.SteelBlue, s.Color)), rect)
                        If Not s.BorderColor.IsEmpty Then g.DrawRectangle(New Pen(s.BorderColor), rect.X, rect.Y, rect.Width, rect.Height)
                        _columnas.Add((rect, s, s.Points(i)))
                    Next
                Next
            End Using
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
        End Sub

        ''' <summary>1, 2 or 5 times a power of ten, the first not below the given step.</summary>
        Private Shared Function PasoRedondo(bruto As Double) As Double
            Dim potencia = Math.Pow(10, Math.Floor(Math.Log10(bruto)))
            Return potencia * {1, 2, 5, 10}.First(Function(f) f * potencia >= bruto)
        End Function

        Private Shared Function Pluma(rejilla As Grid) As Pen
            Dim estilos As New Dictionary(Of ChartDashStyle, DashStyle) From {
                {ChartDashStyle.Dash, DashStyle.Dash}, {ChartDashStyle.DashDot, DashStyle.DashDot},
                {ChartDashStyle.DashDotDot, DashStyle.DashDotDot}, {ChartDashStyle.Dot, DashStyle.Dot}}
            Dim estilo = DashStyle.Solid
            estilos.TryGetValue(rejilla.LineDashStyle, estilo)
            Return New Pen(Color.Gray) With {.DashStyle = estilo}
        End Function

        ''' <summary>Draws each series' colour and name on the docked side; returns the space left.</summary>
        Private Function DibujarLeyenda(g As Graphics, leyenda As Legend, series As List(Of Series), zona As RectangleF) As RectangleF
            Dim muestra = Font.Height
            Dim anchos = series.Select(Function(s) muestra + 4 + g.MeasureString(s.Name, Font).Width + 10).ToList()
            Dim horizontal = leyenda.Docking = Docking.Top OrElse leyenda.Docking = Docking.Bottom
            Dim tamaño = If(horizontal, New SizeF(anchos.Sum(), muestra + 6), New SizeF(anchos.Max(), (muestra + 4) * series.Count + 2))
            Dim libre = If(horizontal, zona.Width - tamaño.Width, zona.Height - tamaño.Height)
            Dim desplazamiento = If(leyenda.Alignment = StringAlignment.Center, libre / 2, If(leyenda.Alignment = StringAlignment.Far, libre, 0))
            Dim origen As PointF
            Select Case leyenda.Docking
                Case Docking.Bottom : origen = New PointF(zona.Left + desplazamiento, zona.Bottom - tamaño.Height) : zona.Height -= tamaño.Height
                Case Docking.Top : origen = New PointF(zona.Left + desplazamiento, zona.Top) : zona.Y += tamaño.Height : zona.Height -= tamaño.Height
                Case Docking.Left : origen = New PointF(zona.Left, zona.Top + desplazamiento) : zona.X += tamaño.Width : zona.Width -= tamaño.Width
                Case Else : origen = New PointF(zona.Right - tamaño.Width, zona.Top + desplazamiento) : zona.Width -= tamaño.Width
            End Select
            For k = 0 To series.Count - 1
                Dim s = series(k)
                g.FillRectangle(New SolidBrush(If(s.Color.IsEmpty, Color.SteelBlue, s.Color)), origen.X, origen.Y + 3, muestra, muestra - 2)
                g.DrawString(s.Name, Font, Brushes.Black, origen.X + muestra + 4, origen.Y + 2)
                origen = If(horizontal, New PointF(origen.X + anchos(k), origen.Y), New PointF(origen.X, origen.Y + muestra + 4))
            Next
            Return zona
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim columna = _columnas.FirstOrDefault(Function(c) c.Rect.Contains(e.Location))
            Dim texto = If(columna.Serie Is Nothing, "", Palabras(columna.Serie.ToolTip, columna.Punto))
            If texto = _textoTooltip Then Return
            _textoTooltip = texto
            If texto = "" Then _tooltip.Hide(Me) Else _tooltip.Show(texto, Me, e.X + 12, e.Y + 12)
        End Sub

        ''' <summary>The text with #AXISLABEL, #VALY and #VALY{format} replaced by the point's values and \n by a new line.</summary>
        Private Shared Function Palabras(texto As String, punto As DataPoint) As String
            texto = texto.Replace("#AXISLABEL", punto.AxisLabel).Replace("\n", Environment.NewLine)
            Return Regex.Replace(texto, "#VALY(\{([^}]*)\})?", Function(m) punto.YValues(0).ToString(m.Groups(2).Value))
        End Function
    End Class

End Namespace
