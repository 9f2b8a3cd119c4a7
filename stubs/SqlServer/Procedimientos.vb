' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Marks a shared Function(p As Parametros) As List(Of DataTable) as the stored procedure of that name.</summary>
<AttributeUsage(AttributeTargets.Method, AllowMultiple:=True)>
Public Class ProcedimientoAttribute
    Inherits Attribute

    Public Sub New(nombre As String)
        Me.Nombre = nombre
    End Sub

    Public ReadOnly Property Nombre As String
End Class

''' <summary>The parameters of one call, by name without '@', any case; a missing one is Nothing.</summary>
Public Class Parametros
    Private ReadOnly _valores As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Default Public Property Item(nombre As String) As Object
        Get
            Dim valor As Object = Nothing
            _valores.TryGetValue(nombre.TrimStart("@"c), valor)
            Return valor
        End Get
        Set(valor As Object)
            _valores(nombre.TrimStart("@"c)) = valor
        End Set
    End Property

    ''' <summary>The value as text; "" when missing or NULL.</summary>
    Public Function Texto(nombre As String) As String
        Dim valor = Me(nombre)
        Return If(valor Is Nothing OrElse valor Is DBNull.Value, "", Convert.ToString(valor, CultureInfo.InvariantCulture))
    End Function

    ''' <summary>The value as an Integer; 0 when missing or NULL.</summary>
    Public Function Entero(nombre As String) As Integer
        Dim valor = Me(nombre)
        Return If(valor Is Nothing OrElse valor Is DBNull.Value, 0, Convert.ToInt32(valor, CultureInfo.InvariantCulture))
    End Function
End Class

''' <summary>The procedures of this assembly, found by their attribute; keyed by name without schema.</summary>
Friend Module Catalogo
    Private ReadOnly Procedimientos As Dictionary(Of String, MethodInfo) = Reunir()

    ''' <summary>"com.X", "X" and "[dbo].[X]" all find X; Nothing when there is none.</summary>
    Public Function Buscar(nombre As String) As MethodInfo
        Dim metodo As MethodInfo = Nothing
        Procedimientos.TryGetValue(Clave(nombre), metodo)
        Return metodo
    End Function

    Private Function Clave(nombre As String) As String
        Return nombre.Replace("[", "").Replace("]", "").Split("."c).Last().Trim()
    End Function

    Private Function Reunir() As Dictionary(Of String, MethodInfo)
        Dim encontrados As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)
        For Each tipo In GetType(Catalogo).Assembly.GetTypes()
            For Each metodo In tipo.GetMethods(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
                For Each atributo In metodo.GetCustomAttributes(Of ProcedimientoAttribute)()
                    Dim firma = metodo.GetParameters()
                    If metodo.ReturnType IsNot GetType(List(Of DataTable)) OrElse firma.Length <> 1 OrElse firma(0).ParameterType IsNot GetType(Parametros) Then
                        Throw New InvalidOperationException(atributo.Nombre & ": se espera Function(p As Parametros) As List(Of DataTable)")
                    End If
                    If encontrados.ContainsKey(Clave(atributo.Nombre)) Then Throw New InvalidOperationException(atributo.Nombre & " esta repetido")
                    encontrados(Clave(atributo.Nombre)) = metodo
                Next
            Next
        Next
        Return encontrados
    End Function
End Module
