' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Training catalogue (FrmListadoCapac).</summary>
Module Capacitaciones
    ''' <summary>@Opc 1 lists (filtered by @Descripcion), 2 adds @Descripcion, 3 deletes @Id.</summary>
    <Procedimiento("com.ABC_ListadoCapacitaciones")>
    Function ListadoCapacitaciones(p As Parametros) As List(Of DataTable)
        Dim tabla = Datos.Tabla("Capacitaciones")
        Dim descripcion = p.Texto("Descripcion").Trim()
        Select Case p.Entero("Opc")
            Case 1
                Dim resultado = tabla.Clone()
                For Each fila As DataRow In tabla.Rows
                    If descripcion = "" OrElse CStr(fila("Descripcion")).IndexOf(descripcion, StringComparison.InvariantCultureIgnoreCase) >= 0 Then
                        resultado.ImportRow(fila)
                    End If
                Next
                Return New List(Of DataTable) From {resultado}
            Case 2
                If descripcion = "" Then Throw New ArgumentException("La descripcion no puede estar vacia.")
                Dim id = tabla.Rows.Cast(Of DataRow)().Select(Function(f) CInt(f("Id"))).DefaultIfEmpty(0).Max() + 1
                tabla.Rows.Add(id, descripcion)
                Return New List(Of DataTable) From {Datos.Mensaje("Capacitacion agregada correctamente.")}
            Case 3
                Dim id = p.Entero("Id")
                Dim fila = tabla.Rows.Cast(Of DataRow)().FirstOrDefault(Function(f) CInt(f("Id")) = id)
                If fila Is Nothing Then Return New List(Of DataTable) From {Datos.Mensaje("No existe una capacitacion con Id " & id & ".")}
                tabla.Rows.Remove(fila)
                Return New List(Of DataTable) From {Datos.Mensaje("Capacitacion eliminada correctamente.")}
            Case Else
                Throw New ArgumentException("Opcion no valida: " & p.Entero("Opc"))
        End Select
    End Function
End Module
