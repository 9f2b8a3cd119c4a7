' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Advisors' trainings by period (FrmCapacitacionesAsesores).</summary>
Module CapacitacionesAsesores
    ''' <summary>
    ''' For @Ejercicio and @Mes: @Opc 1 the advisors of the zones in @Zonas with their counts of trainings taken
    ''' and pending; 2 the trainings of @IdEmpleado as Id, Capacitacion, Tomada, Pendiente (0 or 1); 3 replaces
    ''' that advisor's trainings with the rows of @Asignaciones (Id_Asesor, Id_Capacitacion, Completado 1 taken, 2 pending).
    ''' </summary>
    <Procedimiento("com.ABC_ListadoCapacitaciones_Vendedores")>
    Function ListadoCapacitacionesVendedores(p As Parametros) As List(Of DataTable)
        Dim asignadas = Datos.Tabla("CapacitacionesAsesores")
        Dim ejercicio = p.Entero("Ejercicio"), mes = p.Entero("Mes"), empleado = p.Entero("IdEmpleado")
        Dim delPeriodo = asignadas.Rows.Cast(Of DataRow)().Where(Function(f) CInt(f("Ejercicio")) = ejercicio AndAlso CInt(f("Mes")) = mes).ToList()
        Dim resultado As New DataTable()
        Select Case p.Entero("Opc")
            Case 1
                Dim zonas = Regiones.Claves(p("Zonas"))
                Dim nombresZona = Datos.Tabla("Zonas").Rows.Cast(Of DataRow)().ToDictionary(Function(z) CInt(z("Id_Zona")), Function(z) CStr(z("Zona")))
                resultado.Columns.Add("Id_Empleado", GetType(Integer))
                resultado.Columns.Add("Nombre", GetType(String))
                resultado.Columns.Add("Zona", GetType(String))
                resultado.Columns.Add("Tomadas", GetType(Integer))
                resultado.Columns.Add("Pendientes", GetType(Integer))
                For Each asesor In Datos.Tabla("Empleados").Select("Puesto = 'ASESOR'", "Id_Empleado")
                    Dim id = CInt(asesor("Id_Empleado")), zona = CInt(asesor("Id_Zona"))
                    If Not zonas.Contains(zona) Then Continue For
                    Dim suyas = delPeriodo.Where(Function(f) CInt(f("Id_Asesor")) = id).ToList()
                    resultado.Rows.Add(id, asesor("Nombre"), nombresZona(zona), suyas.Where(Function(f) CInt(f("Completado")) = 1).Count(), suyas.Where(Function(f) CInt(f("Completado")) = 2).Count())
                Next
            Case 2
                resultado.Columns.Add("Id", GetType(Integer))
                resultado.Columns.Add("Capacitacion", GetType(String))
                resultado.Columns.Add("Tomada", GetType(Integer))
                resultado.Columns.Add("Pendiente", GetType(Integer))
                For Each capacitacion In Datos.Tabla("Capacitaciones").Select("", "Id")
                    Dim marca = delPeriodo.Where(Function(f) CInt(f("Id_Asesor")) = empleado AndAlso CInt(f("Id_Capacitacion")) = CInt(capacitacion("Id"))).
                        Select(Function(f) CInt(f("Completado"))).FirstOrDefault()
                    resultado.Rows.Add(capacitacion("Id"), capacitacion("Descripcion"), If(marca = 1, 1, 0), If(marca = 2, 1, 0))
                Next
            Case 3
                For Each fila In delPeriodo.Where(Function(f) CInt(f("Id_Asesor")) = empleado)
                    asignadas.Rows.Remove(fila)
                Next
                Dim nuevas = TryCast(p("Asignaciones"), DataTable)
                If nuevas IsNot Nothing Then
                    For Each fila As DataRow In nuevas.Rows
                        Dim completado = Convert.ToInt32(fila(2))
                        If completado = 1 OrElse completado = 2 Then asignadas.Rows.Add(fila(0), fila(1), ejercicio, mes, completado)
                    Next
                End If
                resultado = Datos.Mensaje("Capacitaciones actualizadas.")
            Case Else
                Throw New ArgumentException("Opcion no valida: " & p.Entero("Opc"))
        End Select
        Return New List(Of DataTable) From {resultado}
    End Function
End Module
