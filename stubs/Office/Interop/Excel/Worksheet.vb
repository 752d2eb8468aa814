' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Worksheet, a sheet whose cell
' values are kept in memory.
Namespace Microsoft.Office.Interop.Excel
    Public Class Worksheet
        Implements _Worksheet

        Friend Const MaxRows As Integer = 1048576
        Friend Const MaxColumns As Integer = 16384

        Private ReadOnly m_Book As Workbook
        ''' <summary>Cell values by Key(row, column); empty cells are absent.</summary>
        Friend ReadOnly Values As New Dictionary(Of Long, Object)

        Friend Sub New(book As Workbook)
            m_Book = book
        End Sub

        Friend Shared Function Key(row As Integer, column As Integer) As Long
            Return CLng(row) * (MaxColumns + 1) + column
        End Function

        Friend Shared Sub SplitKey(k As Long, ByRef row As Integer, ByRef column As Integer)
            row = CInt(k \ (MaxColumns + 1))
            column = CInt(k Mod (MaxColumns + 1))
        End Sub

        Friend Function GetValue(row As Integer, column As Integer) As Object
            Dim v As Object = Nothing
            Values.TryGetValue(Key(row, column), v)
            Return v
        End Function

        ''' <summary>The cell's value as Excel shows it: a formula gives its result.</summary>
        Friend Function GetResult(row As Integer, column As Integer) As Object
            Return WorkbookFile.Result(m_Book, Me, row, column)
        End Function

        Friend Sub SetValue(row As Integer, column As Integer, value As Object)
            If TypeOf value Is Excel.Range Then value = CType(value, Excel.Range).Value
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                Values.Remove(Key(row, column))
            Else
                Values(Key(row, column)) = value
            End If
        End Sub

        Public Property Name As String
        Public Property Visible As XlSheetVisibility = XlSheetVisibility.xlSheetVisible
        Public Property AutoFilterMode As Boolean

        Public ReadOnly Property Application As Application
            Get
                Return m_Book.Application
            End Get
        End Property

        Public ReadOnly Property Cells As Excel.Range
            Get
                Return New Excel.Range(Me, 1, 1, MaxRows, MaxColumns)
            End Get
        End Property

        Public ReadOnly Property Rows As Excel.Range
            Get
                Return New Excel.Range(Me, 1, 1, MaxRows, MaxColumns, Excel.Range.RangeMode.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Excel.Range
            Get
                Return New Excel.Range(Me, 1, 1, MaxRows, MaxColumns, Excel.Range.RangeMode.Columns)
            End Get
        End Property

        ''' <summary>An address ("A1", "A1:C9", "A:A", "2:2"), or the block between two corners.</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Excel.Range Implements _Worksheet.Range
            Get
                Dim r1 = If(TypeOf Cell1 Is Excel.Range, CType(Cell1, Excel.Range), Excel.Range.Parse(Me, CStr(Cell1)))
                If Cell2 Is Nothing OrElse TypeOf Cell2 Is System.Reflection.Missing Then Return r1
                Dim r2 = If(TypeOf Cell2 Is Excel.Range, CType(Cell2, Excel.Range), Excel.Range.Parse(Me, CStr(Cell2)))
                Return New Excel.Range(Me, Math.Min(r1.Row1, r2.Row1), Math.Min(r1.Col1, r2.Col1), Math.Max(r1.Row2, r2.Row2), Math.Max(r1.Col2, r2.Col2))
            End Get
        End Property

        ''' <summary>Late-bound Sheet("A1") reads a range.</summary>
        Default Public ReadOnly Property Item(Cell1 As Object) As Excel.Range
            Get
                Return Range(Cell1)
            End Get
        End Property

        ''' <summary>From A1 to the last row and column holding a value.</summary>
        Public ReadOnly Property UsedRange As Excel.Range Implements _Worksheet.UsedRange
            Get
                ' The range always starts at A1 and counts only cells holding values, whereas
                ' Excel's UsedRange starts at the first used cell and counts formatted cells too.
                Dim maxRow = 1, maxCol = 1, r = 0, c = 0
                For Each k In Values.Keys
                    SplitKey(k, r, c)
                    maxRow = Math.Max(maxRow, r)
                    maxCol = Math.Max(maxCol, c)
                Next
                Return New Excel.Range(Me, 1, 1, maxRow, maxCol)
            End Get
        End Property

        ''' <summary>Pivot tables of a template keep what the file holds; they are not read or refreshed.</summary>
        Public Function PivotTables(Optional Index As Object = Nothing) As Object
            ' Index is ignored, and a new empty pivot table comes back on each call, whereas Excel
            ' returns the pivot table named or numbered by Index.
            Return New PivotTable()
        End Function

        Public Sub Activate()
            m_Book.Sheets.Active = Me
            m_Book.Activate()
        End Sub

        Public Sub [Select](Optional Replace As Object = Nothing)
            Activate()
        End Sub

        Public Sub Delete()
            m_Book.Sheets.Remove(Me)
        End Sub

        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing)
            m_Book.SaveAs(Filename, FileFormat)
        End Sub
    End Class
End Namespace
