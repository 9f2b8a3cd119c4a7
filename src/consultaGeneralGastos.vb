Imports System.Data.SqlClient

''' <summary>
''' Runs a stored procedure given as a dictionary: "nameProcedure" names it and every other entry is
''' a parameter of that name (a DataTable goes as a table-valued parameter).
''' </summary>
Public Class consultaGeneralGastos

    Public Function GetConsultaSP(parametros As Dictionary(Of String, Object)) As DataTable
        Dim tabla As New DataTable
        Using cnn = Glb_cnnServer(), cmd As New SqlCommand(parametros("nameProcedure").ToString(), cnn)
            cmd.CommandType = CommandType.StoredProcedure
            For Each parametro In parametros.Where(Function(p) p.Key <> "nameProcedure")
                cmd.Parameters.AddWithValue(parametro.Key, If(parametro.Value, DBNull.Value))
            Next
            tabla.Load(cmd.ExecuteReader())
        End Using
        Return tabla
    End Function

End Class
