' Stand-in for the CircularProgressBar control (only what the program calls: a control with Value).

''' <summary>A ring that fills clockwise from the top by Value percent (0-100).</summary>
Public Class CircularProgressBar
    Inherits Control

    Private _value As Integer

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>The percentage shown; values outside 0-100 are drawn as the nearest end.</summary>
    Public Property Value As Integer
        Get
            Return _value
        End Get
        Set(valor As Integer)
            _value = valor
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim grosor = Math.Max(2, Math.Min(Width, Height) \ 10)
        Dim aro As New Rectangle(grosor \ 2, grosor \ 2, Math.Min(Width, Height) - grosor, Math.Min(Width, Height) - grosor)
        If aro.Width <= 0 Then Return
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using fondo As New Pen(Color.Gainsboro, grosor), avance As New Pen(ForeColor, grosor)
            e.Graphics.DrawEllipse(fondo, aro)
            Dim porcentaje = Math.Max(0, Math.Min(100, _value))
            If porcentaje > 0 Then e.Graphics.DrawArc(avance, aro, -90, porcentaje * 360.0F / 100)
        End Using
    End Sub
End Class
