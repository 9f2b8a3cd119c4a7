' Stand-in for Microsoft.Office.Interop.Excel, which needs Excel and COM: only the members that
' clase_FormatosExcel calls. It keeps what is written into the sheet and, when made visible,
' saves each sheet as a CSV file and prints its path.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlListObjectSourceType
        xlSrcExternal = 0
        xlSrcRange = 1
    End Enum

    Public Enum XlYesNoGuess
        xlGuess = 0
        xlYes = 1
        xlNo = 2
    End Enum

    Public Class Application
        ''' <summary>Every application that was made visible, as the user would find it open.</summary>
        Public Shared ReadOnly Property Shown As New List(Of Application)

        Public ReadOnly Property Workbooks As New Workbooks
        Private _visible As Boolean

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then Return
                SyncLock Shown
                    Shown.Add(Me)
                End SyncLock
                For Each libro As Workbook In Workbooks.Items
                    For Each hoja As Worksheet In libro.Sheets.Items
                        Console.WriteLine("Excel stand-in: sheet saved to " & hoja.SaveCsv())
                    Next
                Next
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim libro As New Workbook
            Items.Add(libro)
            Return libro
        End Function

        Default Public ReadOnly Property Item(index As Integer) As Workbook
            Get
                Return Items(index - 1)
            End Get
        End Property
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As New Sheets
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet) From {New Worksheet}

        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                Return Items(index - 1)
            End Get
        End Property
    End Class

    Friend Class Cell
        Public Value As Object
        Public InteriorColor As Object
        Public FontColor As Object
    End Class

    Public Class Worksheet
        Friend ReadOnly Cells As New Dictionary(Of Tuple(Of Integer, Integer), Cell)
        Public ReadOnly Property ListObjects As New ListObjects

        Friend Function CellAt(row As Integer, column As Integer) As Cell
            Dim key = Tuple.Create(row, column)
            If Not Cells.ContainsKey(key) Then Cells(key) = New Cell
            Return Cells(key)
        End Function

        ''' <summary>A single cell in A1 notation.</summary>
        Public Function Range(address As String) As Range
            ' Only a plain single-cell address such as "B3" works. A range such as "A1:C5" or an
            ' absolute "$A$1", both of which Excel accepts, fails when the text after the letters
            ' is converted to a number.
            Dim letters = New String(address.TakeWhile(Function(c) Char.IsLetter(c)).ToArray()).ToUpperInvariant()
            Dim column = letters.Aggregate(0, Function(n, c) n * 26 + (AscW(c) - AscW("A"c) + 1))
            Return New Range(Me, CInt(address.Substring(letters.Length)), column, 1, 1)
        End Function

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, Integer.MaxValue, Integer.MaxValue)
            End Get
        End Property

        Friend Function SaveCsv() As String
            Dim lastRow = If(Cells.Count = 0, 0, Cells.Keys.Max(Function(k) k.Item1))
            Dim lastColumn = If(Cells.Count = 0, 0, Cells.Keys.Max(Function(k) k.Item2))
            Dim lines As New List(Of String)
            For r = 1 To lastRow
                Dim values As New List(Of String)
                For c = 1 To lastColumn
                    Dim cell As Cell = Nothing
                    Dim text = If(Cells.TryGetValue(Tuple.Create(r, c), cell), Convert.ToString(cell.Value, Globalization.CultureInfo.InvariantCulture), "")
                    values.Add("""" & text.Replace("""", """""") & """")
                Next
                lines.Add(String.Join(",", values))
            Next
            Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "excel_" & Guid.NewGuid().ToString("N") & ".csv")
            File.WriteAllLines(path, lines)
            Return path
        End Function
    End Class

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row, _column As Integer
        Friend ReadOnly RowCount, ColumnCount As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, rows As Integer, columns As Integer)
            _sheet = sheet : _row = row : _column = column : RowCount = rows : ColumnCount = columns
        End Sub

        Public Function Resize(rows As Integer, columns As Integer) As Range
            Return New Range(_sheet, _row, _column, rows, columns)
        End Function

        ''' <summary>One argument counts the cells left to right, then top to bottom.</summary>
        Default Public ReadOnly Property Item(row As Integer, Optional column As Object = Nothing) As Range
            Get
                If column Is Nothing Then
                    column = (row - 1) Mod ColumnCount + 1
                    row = (row - 1) \ ColumnCount + 1
                End If
                Return New Range(_sheet, _row + row - 1, _column + CInt(column) - 1, 1, 1)
            End Get
        End Property

        ''' <summary>Reads the top left cell; writes a two-dimensional array cell by cell.</summary>
        Public Property Value As Object
            Get
                ' Excel gives a multi-cell range's values as a two-dimensional array. Here only
                ' the top left cell's value comes back, or Nothing if that cell was never written.
                Dim cell As Cell = Nothing
                Return If(_sheet.Cells.TryGetValue(Tuple.Create(_row, _column), cell), cell.Value, Nothing)
            End Get
            Set(value As Object)
                Dim datos = TryCast(value, Array)
                ' A one-dimensional array, which Excel spreads across a row, is stored whole as
                ' the value of every cell here.
                If datos Is Nothing OrElse datos.Rank <> 2 Then
                    ForEachCell(Sub(c) c.Value = value)
                    Return
                End If
                ' Only the overlap of the range and the array is written. Cells of the range
                ' beyond the array keep their old values, where Excel would fill them with #N/A.
                For r = 0 To Math.Min(RowCount, datos.GetLength(0)) - 1
                    For c = 0 To Math.Min(ColumnCount, datos.GetLength(1)) - 1
                        _sheet.CellAt(_row + r, _column + c).Value = datos.GetValue(datos.GetLowerBound(0) + r, datos.GetLowerBound(1) + c)
                    Next
                Next
            End Set
        End Property

        Public ReadOnly Property Interior As New Interior(Me)
        Public ReadOnly Property Font As New Font(Me)

        Public Sub AutoFit()
        End Sub

        Friend Sub ForEachCell(action As Action(Of Cell))
            For r = _row To _row + RowCount - 1
                For c = _column To _column + ColumnCount - 1
                    action(_sheet.CellAt(r, c))
                Next
            Next
        End Sub

        Friend Function Cell() As Cell
            Return _sheet.CellAt(_row, _column)
        End Function
    End Class

    Public Class Interior
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public Property Color As Object
            Get
                Return _range.Cell().InteriorColor
            End Get
            Set(value As Object)
                _range.ForEachCell(Sub(c) c.InteriorColor = value)
            End Set
        End Property
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public Property Color As Object
            Get
                Return _range.Cell().FontColor
            End Get
            Set(value As Object)
                _range.ForEachCell(Sub(c) c.FontColor = value)
            End Set
        End Property
    End Class

    Public Class ListObjects
        Public Function Add(Optional SourceType As XlListObjectSourceType = XlListObjectSourceType.xlSrcRange, Optional Source As Object = Nothing,
                            Optional LinkSource As Object = Nothing, Optional XlListObjectHasHeaders As XlYesNoGuess = XlYesNoGuess.xlGuess,
                            Optional Destination As Object = Nothing, Optional TableStyleName As Object = Nothing) As ListObject
            ' Only Source is used. The header choice, destination and style name are ignored, and
            ' the new table is not added to the sheet's ListObjects.
            Return New ListObject(Source)
        End Function
    End Class

    ''' <summary>A table over a range whose first row holds the headers.</summary>
    Public Class ListObject
        Private ReadOnly _range As Range
        Public Property TableStyle As Object

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public ReadOnly Property HeaderRowRange As Range
            Get
                Return _range.Resize(1, _range.ColumnCount)
            End Get
        End Property

        Public ReadOnly Property ListColumns(index As Integer) As ListColumn
            Get
                Return New ListColumn(_range.Item(2, index).Resize(_range.RowCount - 1, 1))
            End Get
        End Property

    End Class

    Public Class ListColumn
        Public ReadOnly Property DataBodyRange As Range

        Friend Sub New(range As Range)
            DataBodyRange = range
        End Sub
    End Class

End Namespace
