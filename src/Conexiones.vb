Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' The database's connection and the calls of its stored procedures.
''' </summary>
Module Conexiones

    ''' <summary>From App.config; the tests point it at their own SQL Server stand-in.</summary>
    Public CadenaConexion As String = ConfigurationManager.ConnectionStrings("renmeRa").ConnectionString

    ''' <summary>An open connection; whoever takes it closes it.</summary>
    Public Function Glb_cnnServer() As SqlConnection
        Dim cnn As New SqlConnection(CadenaConexion)
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>Fills the list with the regions as "NN NAME"; conexion is used when given, else one is opened.</summary>
    Public Sub RellenarListaRegiones(lista As ListBox, conexion As SqlConnection)
        RellenarLista(lista, "dbo.ListaRegiones", Nothing, conexion)
    End Sub

    ''' <summary>Fills the list with the zones of the regions whose keys are in the table, as "NN NAME".</summary>
    Public Sub RellenarListaZonas(lista As ListBox, regiones As DataTable, conexion As SqlConnection)
        RellenarLista(lista, "dbo.ListaZonas", regiones, conexion)
    End Sub

    Private Sub RellenarLista(lista As ListBox, procedimiento As String, regiones As DataTable, conexion As SqlConnection)
        lista.Items.Clear()
        Dim cnn = If(conexion, Glb_cnnServer())
        Try
            Using cmd As New SqlCommand(procedimiento, cnn) With {.CommandType = CommandType.StoredProcedure}
                If regiones IsNot Nothing Then cmd.Parameters.AddWithValue("@Regiones", regiones)
                Using lector = cmd.ExecuteReader()
                    Do While lector.Read()
                        lista.Items.Add(String.Format("{0:00} {1}", lector(0), lector(1)))
                    Loop
                End Using
            End Using
        Finally
            If conexion Is Nothing Then cnn.Close()
        End Try
    End Sub

    ''' <summary>The month, a Spanish name in capitals or its number, as 1-12; 0 when it is neither.</summary>
    Public Function NumMes(mes As String) As Integer
        Dim numero As Integer
        If Integer.TryParse(mes, numero) Then Return numero
        Return Array.IndexOf({"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"}, mes.Trim()) + 1
    End Function

    ''' <summary>Fills the list with the employees of the regions whose keys are in the table, as "NNNN NAME".</summary>
    Public Sub RellenarListaVendedoresxRegion(lista As ListBox, regiones As DataTable)
        lista.Items.Clear()
        Using cnn = Glb_cnnServer(), cmd As New SqlCommand("dbo.ListaVendedoresxRegion", cnn) With {.CommandType = CommandType.StoredProcedure}
            cmd.Parameters.AddWithValue("@Regiones", regiones)
            Using lector = cmd.ExecuteReader()
                Do While lector.Read()
                    lista.Items.Add(String.Format("{0:0000} {1}", lector(0), lector(1)))
                Loop
            End Using
        End Using
    End Sub

    ''' <summary>Sales, collections and commissions of the employees in the table for that year and month, one row each.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Gral(empleados As DataTable, ejercicio As Integer, mes As Integer) As SqlDataReader
        Dim cmd As New SqlCommand("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral", Glb_cnnServer()) With {.CommandType = CommandType.StoredProcedure}
        cmd.Parameters.AddWithValue("@Empleados", empleados)
        cmd.Parameters.AddWithValue("@Ejercicio", ejercicio)
        cmd.Parameters.AddWithValue("@Mes", mes)
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>The payments that the employee collected in that year and month, with their invoices.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Det(idEmpleado As Integer, ejercicio As Integer, mes As Integer) As SqlDataReader
        Dim cmd As New SqlCommand("dbo.COM_SPR_Comisiones_VtasPorAgente_Det", Glb_cnnServer()) With {.CommandType = CommandType.StoredProcedure}
        cmd.Parameters.AddWithValue("@IdEmpleado", idEmpleado)
        cmd.Parameters.AddWithValue("@Ejercicio", ejercicio)
        cmd.Parameters.AddWithValue("@Mes", mes)
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>The date as dd/MM/yyyy (opcion 0, the one the screens use); "" when it is NULL.</summary>
    Public Function Pub_Muestra_Fecha(fecha As Object, opcion As Integer) As String
        If fecha Is Nothing OrElse IsDBNull(fecha) Then Return ""
        Return CDate(fecha).ToString("dd/MM/yyyy")
    End Function

    ''' <summary>Exports the grid to Excel as a formatted table.</summary>
    Public Sub Exporta_a_Excel(grid As DataGridView)
        Dim formatos As New clase_FormatosExcel()
        formatos.ExportarGridAExcelConFormaTabla(grid)
    End Sub

    ''' <summary>The seven measures (objective, actual, weighted percentage), collections, commission and salary of the employees in the table for that year and month.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Gral_Kpis(empleados As DataTable, ejercicio As Integer, mes As Integer) As SqlDataReader
        Dim cmd As New SqlCommand("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral_Kpis", Glb_cnnServer()) With {.CommandType = CommandType.StoredProcedure}
        cmd.Parameters.AddWithValue("@Empleados", empleados)
        cmd.Parameters.AddWithValue("@Ejercicio", ejercicio)
        cmd.Parameters.AddWithValue("@Mes", mes)
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>The records behind one measure (opcion 1-7, in the dashboard's order) of the employee in that year and month.</summary>
    Public Function COM_SPR_Comisiones_VtasPorAgente_Gral_Detalle(idEmpleado As Integer, ejercicio As Integer, mes As Integer, opcion As Integer) As SqlDataReader
        Dim cmd As New SqlCommand("dbo.COM_SPR_Comisiones_VtasPorAgente_Gral_Detalle", Glb_cnnServer()) With {.CommandType = CommandType.StoredProcedure}
        cmd.Parameters.AddWithValue("@IdEmpleado", idEmpleado)
        cmd.Parameters.AddWithValue("@Ejercicio", ejercicio)
        cmd.Parameters.AddWithValue("@Mes", mes)
        cmd.Parameters.AddWithValue("@Opcion", opcion)
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

End Module
