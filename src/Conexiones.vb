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

End Module
