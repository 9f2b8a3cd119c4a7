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

    ''' <summary>Compulsa of warehouse and ledger balances per family, for the company and branch in the year and month.</summary>
    Public Function SP_COMPULSA_ALM_CONTA_A(empresa As String, sucursal As String, ejercicio As String, mes As Integer) As SqlDataReader
        Return LeeSP("SP_COMPULSA_ALM_CONTA_A", "@Id_Empresa", empresa, "@Id_Sucursal", sucursal, "@Ejercicio", ejercicio, "@Mes", mes)
    End Function

    ''' <summary>Warehouse receipts of the company, branch and month; an empty division, department or family takes all.</summary>
    Public Function ALM_SP_Entradas(empresa As String, sucursal As String, ejercicio As String, mes As Integer, division As String, depto As String, familia As String) As SqlDataReader
        Return LeeSP("ALM_SP_Entradas", "@Id_Empresa", empresa, "@Id_Sucursal", sucursal, "@Ejercicio", ejercicio, "@Mes", mes,
                     "@Division", division, "@Depto", depto, "@Familia", familia)
    End Function

    ''' <summary>The company's branches of that type; todas adds "TODAS" first.</summary>
    Public Sub pubRellenarCboSucursales(combo As ComboBox, todas As Boolean, tipo As String)
        LlenaCombo(combo, todas, LeeSP("CAT_SP_Sucursales", "@Id_Empresa", Glb_Id_Empresa, "@Tipo", tipo))
    End Sub

    Public Sub CargaDivisiones(combo As ComboBox, todas As Boolean)
        LlenaCombo(combo, todas, LeeSP("ALM_SP_Divisiones"))
    End Sub

    ''' <summary>The departments of the division; an empty division takes all.</summary>
    Public Sub CargaDepartamentos(combo As ComboBox, division As String, todas As Boolean)
        LlenaCombo(combo, todas, LeeSP("ALM_SP_Departamentos", "@Division", division))
    End Sub

    ''' <summary>The families of the division and department; an empty one takes all.</summary>
    Public Sub CargaFamilias(combo As ComboBox, division As String, depto As String, todas As Boolean)
        LlenaCombo(combo, todas, LeeSP("ALM_SP_Familias", "@Division", division, "@Depto", depto))
    End Sub

    ''' <summary>Exports the grid as shown to Excel.</summary>
    Public Sub Exporta_a_Excel(grid As DataGridView)
        Call New clase_FormatosExcel().ExportarGridAExcelConFormaTabla(grid)
    End Sub

    ''' <summary>The reader of the stored procedure, with the parameters as name, value pairs; it closes its connection.</summary>
    Private Function LeeSP(nombre As String, ParamArray parametros() As Object) As SqlDataReader
        Dim cmd As New SqlCommand(nombre, Glb_cnnServer()) With {.CommandType = CommandType.StoredProcedure}
        For i = 0 To parametros.Length - 1 Step 2
            cmd.Parameters.AddWithValue(parametros(i), If(parametros(i + 1), DBNull.Value))
        Next
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>Fills the combo: Clave is the value, "Clave Descripcion" the text; todas adds "TODAS" (value "") first.</summary>
    Private Sub LlenaCombo(combo As ComboBox, todas As Boolean, dr As SqlDataReader)
        Dim dt As New DataTable()
        dt.Columns.Add("Clave", GetType(String))
        dt.Columns.Add("Descripcion", GetType(String))
        If todas Then dt.Rows.Add("", "TODAS")
        Using dr
            While dr.Read()
                dt.Rows.Add(dr("Clave").ToString(), dr("Clave").ToString() & " " & dr("Descripcion").ToString())
            End While
        End Using
        combo.DisplayMember = "Descripcion"
        combo.ValueMember = "Clave"
        combo.DataSource = dt
    End Sub

End Module
