' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>Prospect's tax data (FrmSolicitaRFC) and the SAT catalogues it offers.</summary>
Module DatosFiscales
    ''' <summary>Saved data, in the order of option 9 and of the @valores rows of option 2.</summary>
    Private ReadOnly Campos As String() = {"RFC", "UsoCFDI", "RegimenFiscal", "FormaPago", "MetodoPago"}

    ''' <summary>
    ''' @opcion 6 tax regimes, 5 invoice uses allowed for the regime @movimiento, 8 payment methods,
    ''' 7 payment forms allowed for the method @movimiento; 9 the prospect @movimiento's saved data;
    ''' 2 saves the five @valores rows for the prospect @movimiento.
    ''' </summary>
    <Procedimiento("dbo.ValidaRFC_Prospecto")>
    Function ValidaRFC_Prospecto(p As Parametros) As List(Of DataTable)
        Dim movimiento = p.Texto("movimiento").Trim()
        Select Case p.Entero("opcion")
            Case 6 : Return New List(Of DataTable) From {Lista("RegimenesFiscales", "", "")}
            Case 5 : Return New List(Of DataTable) From {Lista("UsosCFDI", "Regimenes", movimiento)}
            Case 8 : Return New List(Of DataTable) From {Lista("MetodosPago", "", "")}
            Case 7 : Return New List(Of DataTable) From {Lista("FormasPago", "MetodosPago", movimiento)}
            Case 9
                Dim resultado As New DataTable()
                For Each campo In Campos
                    resultado.Columns.Add(campo, GetType(String))
                Next
                Dim prospecto = BuscarProspecto(movimiento)
                If prospecto IsNot Nothing Then resultado.Rows.Add(Campos.Select(Function(c) prospecto(c)).ToArray())
                Return New List(Of DataTable) From {resultado}
            Case 2
                Dim prospecto = BuscarProspecto(movimiento)
                If prospecto Is Nothing Then Return New List(Of DataTable) From {Datos.Mensaje("No existe el prospecto " & movimiento & ".")}
                Dim valores = CType(p("valores"), DataTable)
                For i = 0 To Campos.Length - 1
                    prospecto(Campos(i)) = valores.Rows(i)(0)
                Next
                Return New List(Of DataTable) From {Datos.Mensaje("Datos fiscales guardados correctamente.")}
            Case Else
                Throw New ArgumentException("Opcion no valida: " & p.Entero("opcion"))
        End Select
    End Function

    ''' <summary>Clave and Descripcion of the catalogue; with a filter column, only rows whose comma list holds clave.</summary>
    Private Function Lista(nombre As String, filtro As String, clave As String) As DataTable
        Dim resultado As New DataTable()
        resultado.Columns.Add("Clave", GetType(String))
        resultado.Columns.Add("Descripcion", GetType(String))
        For Each fila As DataRow In Datos.Tabla(nombre).Rows
            If filtro = "" OrElse CStr(fila(filtro)).Split(","c).Contains(clave) Then resultado.Rows.Add(fila("Clave"), fila("Descripcion"))
        Next
        Return resultado
    End Function

    Private Function BuscarProspecto(movimiento As String) As DataRow
        Return Datos.Tabla("Prospectos").Rows.Cast(Of DataRow)().FirstOrDefault(Function(f) CStr(f("Movimiento")) = movimiento)
    End Function
End Module
