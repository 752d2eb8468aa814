' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Worksheet.
Namespace DevExpress.Spreadsheet
    Public Class Worksheet
        Private ReadOnly m_Workbook As Workbook
        Private ReadOnly m_Cells As New Dictionary(Of Long, Cell)

        Friend Sub New(workbook As Workbook, name As String)
            m_Workbook = workbook
            Me.Name = name
        End Sub

        ''' <summary>
        ''' Any string is accepted as the name, including an empty one or one that another sheet
        ''' already uses, while DevExpress throws for an invalid worksheet name.
        ''' </summary>
        Public Property Name As String

        Public ReadOnly Property Workbook As Workbook
            Get
                Return m_Workbook
            End Get
        End Property

        ''' <summary>Raised when cells are changed by Import, Clear or CopyFrom.</summary>
        Public Event Changed As EventHandler

        Friend Sub OnChanged()
            Calculate()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Default Public ReadOnly Property Item(reference As String) As CellRange
            Get
                Return CellRange.Parse(Me, reference)
            End Get
        End Property

        Public ReadOnly Property Range As RangeProvider
            Get
                Return New RangeProvider(m_Workbook, Me)
            End Get
        End Property

        Public ReadOnly Property Cells As CellCollection
            Get
                Return New CellCollection(Me)
            End Get
        End Property

        Public ReadOnly Property Columns As ColumnCollection
            Get
                Return New ColumnCollection(Me)
            End Get
        End Property

        Public ReadOnly Property Rows As RowCollection
            Get
                Return New RowCollection(Me)
            End Get
        End Property

        ''' <summary>The cell at a zero-based row and column.</summary>
        Public Function GetCell(row As Integer, column As Integer) As Cell
            Dim key As Long = CLng(row) * 16384L + column
            Dim c As Cell = Nothing
            If Not m_Cells.TryGetValue(key, c) Then
                c = New Cell(Me, row, column)
                m_Cells(key) = c
            End If
            Return c
        End Function

        Friend ReadOnly Property UsedCells As IEnumerable(Of Cell)
            Get
                Return m_Cells.Values.Where(Function(c) Not c.Value.IsEmpty OrElse Not String.IsNullOrEmpty(c.Formula))
            End Get
        End Property

        Friend ReadOnly Property LastUsedRow As Integer
            Get
                Dim used = UsedCells.ToList()
                Return If(used.Count = 0, -1, used.Max(Function(c) c.RowIndex))
            End Get
        End Property

        Friend ReadOnly Property LastUsedColumn As Integer
            Get
                Dim used = UsedCells.ToList()
                Return If(used.Count = 0, -1, used.Max(Function(c) c.ColumnIndex))
            End Get
        End Property

        Public Function GetUsedRange() As CellRange
            Return New CellRange(Me, 0, 0, Math.Max(0, LastUsedRow), Math.Max(0, LastUsedColumn))
        End Function

        ''' <summary>Writes a DataTable (or a list of rows) from the zero-based first row and column.</summary>
        Public Sub Import(source As Object, addHeader As Boolean, firstRowIndex As Integer, firstColumnIndex As Integer)
            Dim table As DataTable = TryCast(source, DataTable)
            If table Is Nothing AndAlso TypeOf source Is DataView Then table = DirectCast(source, DataView).ToTable()
            Dim r As Integer = firstRowIndex
            If table IsNot Nothing Then
                If addHeader Then
                    For c As Integer = 0 To table.Columns.Count - 1
                        GetCell(r, firstColumnIndex + c).Value = CellValue.FromObject(table.Columns(c).ColumnName)
                    Next
                    r += 1
                End If
                For Each dr As DataRow In table.Rows
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    For c As Integer = 0 To table.Columns.Count - 1
                        GetCell(r, firstColumnIndex + c).Value = CellValue.FromObject(dr(c))
                    Next
                    r += 1
                Next
            ElseIf TypeOf source Is IEnumerable Then
                For Each o As Object In DirectCast(source, IEnumerable)
                    GetCell(r, firstColumnIndex).Value = CellValue.FromObject(o)
                    r += 1
                Next
            End If
            OnChanged()
        End Sub

        ''' <summary>A DataTable with one column a range column, named from the header row when it has one.</summary>
        Public Function CreateDataTable(range As CellRange, rangeHasHeaders As Boolean) As DataTable
            Dim dt As New DataTable(Name)
            For c As Integer = 0 To range.ColumnCount - 1
                Dim colName As String = If(rangeHasHeaders, range(0, c).DisplayText, "")
                If colName = "" OrElse dt.Columns.Contains(colName) Then colName = "Column" & (c + 1).ToString()
                Dim first As CellValue = range(If(rangeHasHeaders, 1, 0), c).Value
                Dim t As Type = GetType(String)
                If first.IsNumeric Then
                    t = GetType(Double)
                ElseIf first.IsDateTime Then
                    t = GetType(DateTime)
                ElseIf first.IsBoolean Then
                    t = GetType(Boolean)
                End If
                dt.Columns.Add(colName, t)
            Next
            Return dt
        End Function

        Public Function CreateDataTableExporter(range As CellRange, dataTable As DataTable, rangeHasHeaders As Boolean) As Export.DataTableExporter
            Return New Export.DataTableExporter(range, dataTable, rangeHasHeaders)
        End Function

        ''' <summary>Copies the cells of another sheet.</summary>
        Public Sub CopyFrom(source As Worksheet)
            m_Cells.Clear()
            For Each c As Cell In source.UsedCells
                GetCell(c.RowIndex, c.ColumnIndex).CopyCell(c)
            Next
            OnChanged()
        End Sub

        ''' <summary>Evaluates the formulas this stand-in knows (COUNTA, SUM over a column or range).</summary>
        Public Sub Calculate()
            For Each c As Cell In m_Cells.Values.ToList()
                If Not String.IsNullOrEmpty(c.Formula) Then
                    Dim v As CellValue = FormulaEvaluator.Evaluate(Me, c.Formula)
                    ' A formula the evaluator cannot handle gives Nothing and the cell keeps
                    ' whatever value it held before, whereas DevExpress calculates the formula.
                    If v IsNot Nothing Then c.SetCalculated(v)
                End If
            Next
        End Sub

        Friend Sub RemoveCell(c As Cell)
            m_Cells.Remove(CLng(c.RowIndex) * 16384L + c.ColumnIndex)
        End Sub
    End Class
End Namespace
