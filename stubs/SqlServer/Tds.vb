' Part of the SQL Server stand-in for tests and development (not a real database).

''' <summary>A TDS data type: its id, length (maximum, or &amp;HFFFF for PLP), scale, and fixed length if it has one.</summary>
Friend Class TipoTds
    Public Id As Byte
    Public Largo As Integer
    Public Escala As Byte
    Public Fijo As Integer
End Class

''' <summary>Reads an RPC request: procedure name and parameters, including table-valued ones.</summary>
Friend Class Entrada
    Inherits BinaryReader

    Friend Shared ReadOnly Base1900 As New DateTime(1900, 1, 1)
    Private Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    Public Sub New(datos As Byte())
        MyBase.New(New MemoryStream(datos))
    End Sub

    ''' <summary>Fills p with the parameters (name without '@') and returns the procedure's name.</summary>
    Public Function LeerRpc(p As Parametros) As String
        BaseStream.Position = ReadUInt32() ' ALL_HEADERS, skipped
        Dim largo = ReadUInt16()
        Dim nombre = If(largo = &HFFFF, "ProcID " & ReadUInt16(), Cadena(largo))
        ReadUInt16() ' option flags
        Do While BaseStream.Position < BaseStream.Length
            Dim largoNombre = ReadByte()
            If largoNombre = &HFF OrElse largoNombre = &H80 Then Exit Do ' a further RPC in the batch: not served
            Dim parametro = Cadena(largoNombre)
            ReadByte() ' status flags
            p(parametro.TrimStart("@"c)) = LeerValor(LeerTipo())
        Loop
        Return nombre
    End Function

    Private Function Cadena(caracteres As Integer) As String
        Return Encoding.Unicode.GetString(ReadBytes(caracteres * 2))
    End Function

    Private Function LeerTipo() As TipoTds
        Dim t As New TipoTds With {.Id = ReadByte()}
        Select Case t.Id
            Case &H30, &H32 : t.Fijo = 1                           ' tinyint, bit
            Case &H34 : t.Fijo = 2                                 ' smallint
            Case &H38, &H3B, &H3A, &H7A : t.Fijo = 4               ' int, real, smalldatetime, smallmoney
            Case &H7F, &H3E, &H3D, &H3C : t.Fijo = 8               ' bigint, float, datetime, money
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24 : t.Largo = ReadByte() ' INTN, BITN, FLTN, DATETIMN, MONEYN, GUID
            Case &H6A, &H6C : t.Largo = ReadByte() : ReadByte() : t.Escala = ReadByte() ' decimal, numeric
            Case &H28, &HF3                                        ' date; table (read with its value)
            Case &H29, &H2A : t.Escala = ReadByte()                ' time, datetime2
            Case &HE7, &HEF, &HA7, &HAF : t.Largo = ReadUInt16() : ReadBytes(5) ' (n)(var)char and collation
            Case &HA5, &HAD : t.Largo = ReadUInt16()               ' (var)binary
            Case Else : Throw New NotSupportedException("Tipo TDS no soportado: 0x" & t.Id.ToString("X2"))
        End Select
        Return t
    End Function

    Private Function LeerValor(t As TipoTds) As Object
        If t.Id = &HF3 Then Return LeerTvp()
        Dim datos As Byte()
        If t.Fijo > 0 Then
            datos = ReadBytes(t.Fijo)
        ElseIf t.Id >= &HA5 Then ' character and binary types: USHORT length, or PLP chunks for max
            datos = If(t.Largo = &HFFFF, LeerPlp(), LeerCorto())
        Else
            Dim n = ReadByte()
            datos = If(n = 0, Nothing, ReadBytes(n))
        End If
        Return If(datos Is Nothing, DBNull.Value, Convertir(t, datos))
    End Function

    Private Function LeerCorto() As Byte()
        Dim n = ReadUInt16()
        Return If(n = &HFFFF, Nothing, ReadBytes(n))
    End Function

    Private Function LeerPlp() As Byte()
        If ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim datos As New MemoryStream()
        Dim trozo = ReadUInt32()
        Do While trozo > 0
            datos.Write(ReadBytes(CInt(trozo)), 0, CInt(trozo))
            trozo = ReadUInt32()
        Loop
        Return datos.ToArray()
    End Function

    Private Shared Function Convertir(t As TipoTds, d As Byte()) As Object
        Select Case t.Id
            Case &H30, &H34, &H38, &H7F, &H26
                Select Case d.Length
                    Case 1 : Return d(0)
                    Case 2 : Return BitConverter.ToInt16(d, 0)
                    Case 4 : Return BitConverter.ToInt32(d, 0)
                    Case Else : Return BitConverter.ToInt64(d, 0)
                End Select
            Case &H32, &H68 : Return d(0) <> 0
            Case &H3B, &H3E, &H6D : Return If(d.Length = 4, BitConverter.ToSingle(d, 0), BitConverter.ToDouble(d, 0))
            Case &H3C, &H7A, &H6E ' money: ten-thousandths, the high half first
                If d.Length = 4 Then Return BitConverter.ToInt32(d, 0) / 10000D
                Return ((CLng(BitConverter.ToInt32(d, 0)) << 32) Or BitConverter.ToUInt32(d, 4)) / 10000D
            Case &H3D, &H3A, &H6F ' days since 1900 and 1/300 s, or days and minutes
                If d.Length = 4 Then Return Base1900.AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2))
                Return Base1900.AddDays(BitConverter.ToInt32(d, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, 4) / 0.3))
            Case &H6A, &H6C ' sign byte (1 positive), then the magnitude, low bytes first
                Dim partes(3) As Integer
                Buffer.BlockCopy(d, 1, partes, 0, Math.Min(d.Length - 1, 12))
                Return New Decimal(partes(0), partes(1), partes(2), d(0) = 0, t.Escala)
            Case &H28 : Return Fecha0001(d, 0)
            Case &H2A : Return Fecha0001(d, d.Length - 3).AddTicks(Hora(d, d.Length - 3, t.Escala))
            Case &H29 : Return New TimeSpan(Hora(d, d.Length, t.Escala))
            Case &H24 : Return New Guid(d)
            Case &HE7, &HEF : Return Encoding.Unicode.GetString(d)
            Case &HA7, &HAF : Return Ansi.GetString(d)
            Case Else : Return d
        End Select
    End Function

    Private Shared Function Fecha0001(d As Byte(), desde As Integer) As DateTime
        Return DateTime.MinValue.AddDays(d(desde) Or (CInt(d(desde + 1)) << 8) Or (CInt(d(desde + 2)) << 16))
    End Function

    ''' <summary>Ticks from a time of day sent as an integer of 10^-scale seconds in the first bytes.</summary>
    Private Shared Function Hora(d As Byte(), largo As Integer, escala As Integer) As Long
        Dim unidades As Long = 0
        For i = largo - 1 To 0 Step -1
            unidades = unidades * 256 + d(i)
        Next
        Return unidades * CLng(10 ^ (7 - escala))
    End Function

    Private Shared Function TipoClr(t As TipoTds) As Type
        Select Case t.Id
            Case &H30 : Return GetType(Byte)
            Case &H34 : Return GetType(Short)
            Case &H38 : Return GetType(Integer)
            Case &H7F : Return GetType(Long)
            Case &H26 : Return {GetType(Byte), GetType(Short), GetType(Integer), GetType(Long)}(If(t.Largo = 8, 3, t.Largo \ 2))
            Case &H32, &H68 : Return GetType(Boolean)
            Case &H3B, &H3E, &H6D : Return If(t.Largo = 4 OrElse t.Id = &H3B, GetType(Single), GetType(Double))
            Case &H3C, &H7A, &H6E, &H6A, &H6C : Return GetType(Decimal)
            Case &H3D, &H3A, &H6F, &H28, &H2A : Return GetType(DateTime)
            Case &H29 : Return GetType(TimeSpan)
            Case &H24 : Return GetType(Guid)
            Case &HE7, &HEF, &HA7, &HAF : Return GetType(String)
            Case Else : Return GetType(Byte())
        End Select
    End Function

    ''' <summary>A table-valued parameter: type name, column metadata, optional hints, then rows up to TVP_END.</summary>
    Private Function LeerTvp() As DataTable
        Dim nombres = {Cadena(ReadByte()), Cadena(ReadByte()), Cadena(ReadByte())} ' database, schema, type
        Dim tabla As New DataTable(nombres(2))
        Dim tipos As New List(Of TipoTds)
        Dim omitidas As New List(Of Boolean)
        Dim columnas = ReadUInt16()
        If columnas <> &HFFFF Then
            For i = 1 To columnas
                ReadUInt32() ' user type
                Dim banderas = ReadUInt16()
                Dim t = LeerTipo()
                Dim nombre = Cadena(ReadByte())
                tabla.Columns.Add(If(nombre = "", "Columna" & i, nombre), TipoClr(t))
                tipos.Add(t)
                omitidas.Add((banderas And &H200) <> 0) ' default columns send no values
            Next
        End If
        Do
            Select Case ReadByte()
                Case 0 : Exit Do
                Case &H10 : ReadBytes(ReadUInt16() * 3) ' order and uniqueness hints
                Case &H11 : ReadBytes(ReadUInt16() * 2) ' column ordering
                Case Else : Throw New InvalidDataException("TVP mal formado")
            End Select
        Loop
        Do While ReadByte() = 1 ' TVP_ROW, until TVP_END
            Dim fila = tabla.NewRow()
            For i = 0 To tipos.Count - 1
                If Not omitidas(i) Then fila(i) = LeerValor(tipos(i))
            Next
            tabla.Rows.Add(fila)
        Loop
        Return tabla
    End Function
End Class

''' <summary>Writes response tokens (little-endian) into a buffer.</summary>
Friend Class Salida
    Inherits BinaryWriter

    Friend Shared ReadOnly Colacion As Byte() = {&H9, &H4, &HD0, 0, &H34} ' Latin1_General, CP1252, case-insensitive

    Public Sub New()
        MyBase.New(New MemoryStream())
    End Sub

    Public Function Bytes() As Byte()
        Flush()
        Return CType(BaseStream, MemoryStream).ToArray()
    End Function

    Public Sub BVarChar(texto As String)
        Write(CByte(texto.Length)) : Write(Encoding.Unicode.GetBytes(texto))
    End Sub

    ''' <summary>A token whose body is preceded by its USHORT length.</summary>
    Public Sub ConLargo(token As Byte, cuerpo As Action(Of Salida))
        Dim contenido As New Salida()
        cuerpo(contenido)
        Dim datos = contenido.Bytes()
        Write(token) : Write(CUShort(datos.Length)) : Write(datos)
    End Sub

    Public Sub CambioEntorno(tipo As Byte, nuevo As String, anterior As String)
        ConLargo(&HE3, Sub(c)
                           c.Write(tipo) : c.BVarChar(nuevo) : c.BVarChar(anterior)
                       End Sub)
    End Sub

    ''' <summary>DONE (&amp;HFD), DONEPROC (&amp;HFE) or DONEINPROC (&amp;HFF); status 1 more, 2 error, &amp;H10 count, &amp;H20 attention.</summary>
    Public Sub Done(token As Byte, estado As Integer, filas As Long)
        Write(token) : Write(CUShort(estado)) : Write(CUShort(0)) : Write(filas)
    End Sub

    Public Sub ErrorTds(numero As Integer, mensaje As String, procedimiento As String)
        ConLargo(&HAA, Sub(c)
                           ' Class 16, state 1 and line number 1 are fixed here for every error,
                           ' and the server name is a fixed text. SQL Server reports the values
                           ' that belong to the error it raises.
                           c.Write(numero) : c.Write(CByte(1)) : c.Write(CByte(16))
                           c.Write(CUShort(mensaje.Length)) : c.Write(Encoding.Unicode.GetBytes(mensaje))
                           c.BVarChar("stand-in") : c.BVarChar(procedimiento) : c.Write(1)
                       End Sub)
    End Sub

    ''' <summary>One result set: COLMETADATA, a ROW per row, DONEINPROC with the count.</summary>
    Public Sub Tabla(dt As DataTable)
        Dim filas = dt.Rows.Cast(Of DataRow)().Where(Function(f) f.RowState <> DataRowState.Deleted).ToList()
        Dim tipos = dt.Columns.Cast(Of DataColumn)().Select(Function(c) TipoDe(c, filas)).ToArray()
        Write(CByte(&H81)) : Write(CUShort(tipos.Length))
        For i = 0 To tipos.Length - 1
            Dim t = tipos(i)
            ' Every column is declared nullable with no user type, whatever the DataTable column
            ' allows. SQL Server reports each column's real nullability.
            Write(0UI) : Write(CUShort(1)) : Write(t.Id) ' user type, nullable, type
            Select Case t.Id
                Case &H6A : Write(New Byte() {17, 38, t.Escala})
                ' Every string column carries this one collation. SQL Server sends each column's
                ' own collation.
                Case &HE7 : Write(CUShort(t.Largo)) : Write(Colacion)
                Case &HA5 : Write(CUShort(t.Largo))
                Case Else : Write(CByte(t.Largo))
            End Select
            BVarChar(dt.Columns(i).ColumnName)
        Next
        For Each fila In filas
            Write(CByte(&HD1))
            For i = 0 To tipos.Length - 1
                Valor(tipos(i), fila(i))
            Next
        Next
        Done(&HFF, &H11, filas.Count)
    End Sub

    Private Shared Function TipoDe(columna As DataColumn, filas As List(Of DataRow)) As TipoTds
        Dim valores = filas.Select(Function(f) f(columna)).Where(Function(v) v IsNot DBNull.Value)
        ' Column types are inferred from the DataTable's CLR types rather than declared. Every
        ' DateTime goes as the 8-byte datetime, rounded to 1/300 s. SQL Server instead sends each
        ' column's declared type, such as date or datetime2.
        Select Case Type.GetTypeCode(columna.DataType)
            Case TypeCode.Byte : Return New TipoTds With {.Id = &H26, .Largo = 1}
            Case TypeCode.Int16 : Return New TipoTds With {.Id = &H26, .Largo = 2}
            Case TypeCode.Int32 : Return New TipoTds With {.Id = &H26, .Largo = 4}
            Case TypeCode.Int64 : Return New TipoTds With {.Id = &H26, .Largo = 8}
            Case TypeCode.Single : Return New TipoTds With {.Id = &H6D, .Largo = 4}
            Case TypeCode.Double : Return New TipoTds With {.Id = &H6D, .Largo = 8}
            Case TypeCode.Boolean : Return New TipoTds With {.Id = &H68, .Largo = 1}
            Case TypeCode.DateTime : Return New TipoTds With {.Id = &H6F, .Largo = 8}
            Case TypeCode.Decimal
                Dim escala = valores.Select(Function(v) (Decimal.GetBits(CDec(v))(3) >> 16) And &HFF).DefaultIfEmpty(0).Max()
                ' Precision is always 38, and scale is the largest scale among the values, capped
                ' at 10. SQL Server sends the column's declared precision and scale.
                Return New TipoTds With {.Id = &H6A, .Largo = 17, .Escala = CByte(Math.Min(escala, 10))}
        End Select
        If columna.DataType Is GetType(Byte()) Then Return New TipoTds With {.Id = &HA5, .Largo = &HFFFF}
        ' Any other CLR type, Guid and TimeSpan included, is sent as text: nvarchar(4000), or
        ' nvarchar(max) once a value exceeds 4000 characters. SQL Server would send
        ' uniqueidentifier or time.
        Dim largo = If(valores.Any(Function(v) Texto(v).Length > 4000), &HFFFF, 8000)
        Return New TipoTds With {.Id = &HE7, .Largo = largo}
    End Function

    Private Shared Function Texto(valor As Object) As String
        Return Convert.ToString(valor, CultureInfo.InvariantCulture)
    End Function

    Private Sub Valor(t As TipoTds, v As Object)
        Dim nulo = v Is Nothing OrElse v Is DBNull.Value
        If t.Id = &HE7 OrElse t.Id = &HA5 Then
            Dim datos = If(nulo, Nothing, If(t.Id = &HA5, CType(v, Byte()), Encoding.Unicode.GetBytes(Texto(v))))
            If t.Largo <> &HFFFF Then
                Write(CUShort(If(nulo, &HFFFF, datos.Length)))
                If Not nulo Then Write(datos)
            ElseIf nulo Then
                Write(&HFFFFFFFFFFFFFFFFUL) ' PLP NULL
            Else
                Write(CULng(datos.Length))
                If datos.Length > 0 Then Write(CUInt(datos.Length)) : Write(datos)
                Write(0UI) ' PLP terminator
            End If
            Return
        End If
        If nulo Then
            Write(CByte(0))
            Return
        End If
        Write(CByte(t.Largo))
        Select Case t.Id
            Case &H26
                Select Case t.Largo
                    Case 1 : Write(CByte(v))
                    Case 2 : Write(CShort(v))
                    Case 4 : Write(CInt(v))
                    Case Else : Write(CLng(v))
                End Select
            Case &H6D : If t.Largo = 4 Then Write(CSng(v)) Else Write(CDbl(v))
            Case &H68 : Write(CByte(If(CBool(v), 1, 0)))
            Case &H6F ' days since 1900, then 1/300 s of the day
                Dim fecha = CDate(v)
                Dim dias = CInt((fecha.Date - Entrada.Base1900).TotalDays)
                Dim tics = CLng(Math.Round(fecha.TimeOfDay.Ticks * 3 / 100000.0))
                If tics >= 25920000 Then dias += 1 : tics = 0
                Write(dias) : Write(CUInt(tics))
            Case &H6A ' sign byte, then the unscaled integer in 16 bytes
                Dim entero = Decimal.Truncate(Decimal.Round(CDec(v), t.Escala, MidpointRounding.AwayFromZero) * CDec(10 ^ t.Escala))
                Dim partes = Decimal.GetBits(entero)
                Write(CByte(If(entero < 0, 0, 1))) : Write(partes(0)) : Write(partes(1)) : Write(partes(2)) : Write(0)
        End Select
    End Sub
End Class
