' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>The stand-in's tables, loaded from the embedded Datos/*.tsv files and kept live while it runs.</summary>
Public Module Datos
    ''' <summary>
    ''' Unlike SQL Server, nothing is written back: edits to a table live only in this process's
    ''' memory, and a new run loads the table again from its embedded file.
    ''' </summary>
    Private ReadOnly Tablas As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>The table of Datos/&lt;nombre&gt;.tsv; always the same instance, so changes are kept.</summary>
    Public Function Tabla(nombre As String) As DataTable
        ' Only the lookup and the first load are locked here; the returned table itself is shared
        ' by every caller, with no transaction isolation as SQL Server would give.
        SyncLock Tablas
            Dim dt As DataTable = Nothing
            If Not Tablas.TryGetValue(nombre, dt) Then
                dt = Cargar(nombre)
                Tablas(nombre) = dt
            End If
            Return dt
        End SyncLock
    End Function

    ''' <summary>A one-row, one-column result, as procedures answer an action.</summary>
    Public Function Mensaje(texto As String, Optional columna As String = "Mensaje") As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add(columna, GetType(String))
        dt.Rows.Add(texto)
        Return dt
    End Function

    ''' <summary>An empty table with the columns "Nombre[:int|decimal|float|date|bit]", typed as in the data files' header.</summary>
    Public Function Resultado(ParamArray columnas() As String) As DataTable
        Dim dt As New DataTable()
        For Each campo In columnas
            Dim partes = campo.Split(":"c)
            dt.Columns.Add(partes(0), TipoDe(If(partes.Length > 1, partes(1), "")))
        Next
        Return dt
    End Function

    ''' <summary>Header "Nombre[:int|decimal|float|date|bit]" per column, tab-separated, UTF-8; an empty cell is NULL.</summary>
    Private Function Cargar(nombre As String) As DataTable
        Dim ensamblado = GetType(Datos).Assembly
        Dim recurso = ensamblado.GetManifestResourceNames().FirstOrDefault(
            Function(n) n.EndsWith("." & nombre & ".tsv", StringComparison.OrdinalIgnoreCase))
        If recurso Is Nothing Then Throw New ArgumentException("No hay datos para la tabla " & nombre)
        Dim dt As DataTable
        Using lector As New StreamReader(ensamblado.GetManifestResourceStream(recurso), Encoding.UTF8)
            dt = Resultado(lector.ReadLine().Split(ControlChars.Tab).Select(Function(c) c.Trim()).ToArray())
            dt.TableName = nombre
            Dim linea = lector.ReadLine()
            Do While linea IsNot Nothing
                If linea.Trim() <> "" Then
                    Dim celdas = linea.Split(ControlChars.Tab)
                    Dim fila = dt.NewRow()
                    For i = 0 To Math.Min(celdas.Length, dt.Columns.Count) - 1
                        If celdas(i) <> "" Then fila(i) = Valor(celdas(i), dt.Columns(i).DataType)
                    Next
                    dt.Rows.Add(fila)
                End If
                linea = lector.ReadLine()
            Loop
        End Using
        dt.AcceptChanges()
        Return dt
    End Function

    Private Function TipoDe(sufijo As String) As Type
        Select Case sufijo.ToLowerInvariant()
            Case "" : Return GetType(String)
            Case "int" : Return GetType(Integer)
            Case "decimal" : Return GetType(Decimal)
            Case "float" : Return GetType(Double)
            Case "date" : Return GetType(DateTime)
            Case "bit" : Return GetType(Boolean)
            Case Else : Throw New ArgumentException("Tipo de columna desconocido: " & sufijo)
        End Select
    End Function

    Private Function Valor(celda As String, tipo As Type) As Object
        Dim c = CultureInfo.InvariantCulture
        Select Case True
            Case tipo Is GetType(Integer) : Return Integer.Parse(celda, c)
            Case tipo Is GetType(Decimal) : Return Decimal.Parse(celda, NumberStyles.Number, c)
            Case tipo Is GetType(Double) : Return Double.Parse(celda, NumberStyles.Float, c)
            Case tipo Is GetType(DateTime) : Return DateTime.ParseExact(celda, {"yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"}, c, DateTimeStyles.None)
            Case tipo Is GetType(Boolean) : Return celda.Trim() = "1"
            Case Else : Return celda
        End Select
    End Function
End Module
