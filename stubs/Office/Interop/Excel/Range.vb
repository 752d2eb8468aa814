' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Range, a block of cells of an
' in-memory worksheet; values written through it are kept by the worksheet.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Excel
    Public Class Range
        Implements IEnumerable

        Friend Enum RangeMode
            Cells
            Rows
            Columns
        End Enum

        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer
        Friend ReadOnly Mode As RangeMode

        Friend Sub New(sheet As Worksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, Optional mode As RangeMode = RangeMode.Cells)
            Me.Sheet = sheet
            Me.Row1 = row1 : Me.Col1 = col1 : Me.Row2 = row2 : Me.Col2 = col2
            Me.Mode = mode
        End Sub

        ''' <summary>Parses "A1", "$A$1:C9", "A:C" or "2:5".</summary>
        Friend Shared Function Parse(sheet As Worksheet, address As String) As Range
            Dim parts = address.Replace("$", "").Trim().Split(":"c)
            Dim r1 = 0, c1 = 0, r2 = 0, c2 = 0
            ParseCell(parts(0), r1, c1)
            If parts.Length > 1 Then ParseCell(parts(1), r2, c2) Else r2 = r1 : c2 = c1
            If c1 = 0 Then c1 = 1 : c2 = Worksheet.MaxColumns
            If r1 = 0 Then r1 = 1 : r2 = Worksheet.MaxRows
            Return New Range(sheet, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2))
        End Function

        Private Shared Sub ParseCell(text As String, ByRef row As Integer, ByRef column As Integer)
            Dim m = Regex.Match(text.Trim(), "^([A-Za-z]*)([0-9]*)$")
            If Not m.Success OrElse text.Trim() = "" Then Throw New COMException("Bad range address: " & text)
            column = If(m.Groups(1).Value = "", 0, ColumnNumber(m.Groups(1).Value))
            row = If(m.Groups(2).Value = "", 0, CInt(m.Groups(2).Value))
        End Sub

        Friend Shared Function ColumnNumber(letters As String) As Integer
            Dim n = 0
            For Each ch In letters.ToUpperInvariant()
                n = n * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return n
        End Function

        Friend Shared Function ColumnLetters(column As Integer) As String
            Dim s = ""
            While column > 0
                s = ChrW(AscW("A"c) + (column - 1) Mod 26) & s
                column = (column - 1) \ 26
            End While
            Return s
        End Function

        Private Function Cell(row As Integer, column As Integer) As Range
            Return New Range(Sheet, row, column, row, column)
        End Function

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return Sheet
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return Row1
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return Col1
            End Get
        End Property

        ''' <summary>The cell Ctrl+Up (or Ctrl+Down) reaches from the range's first cell: the end of the filled
        ''' block it stands in, or else the next filled cell of its column (the sheet's edge when there is none).</summary>
        Public ReadOnly Property [End](Direction As XlDirection) As Range
            Get
                ' Any direction other than xlUp walks down the column in this stub, so xlToLeft
                ' and xlToRight do not move along the row as they do in Excel.
                Dim stepBy = If(Direction = XlDirection.xlUp, -1, 1)
                Dim edge = If(stepBy < 0, 1, Worksheet.MaxRows)
                Dim r = Row1
                If r <> edge AndAlso Sheet.GetValue(r, Col1) IsNot Nothing AndAlso Sheet.GetValue(r + stepBy, Col1) IsNot Nothing Then
                    While r <> edge AndAlso Sheet.GetValue(r + stepBy, Col1) IsNot Nothing
                        r += stepBy
                    End While
                Else
                    r = edge
                    For Each k In Sheet.Values.Keys
                        Dim kr = 0, kc = 0
                        Worksheet.SplitKey(k, kr, kc)
                        If kc = Col1 AndAlso (kr - Row1) * stepBy > 0 AndAlso (kr - r) * stepBy < 0 Then r = kr
                    Next
                End If
                Return Cell(r, Col1)
            End Get
        End Property

        ''' <summary>Cells, or rows of a Rows range, or columns of a Columns range.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Select Case Mode
                    Case RangeMode.Rows : Return Row2 - Row1 + 1
                    Case RangeMode.Columns : Return Col2 - Col1 + 1
                    Case Else : Return CInt(Math.Min(Integer.MaxValue, CLng(Row2 - Row1 + 1) * (Col2 - Col1 + 1)))
                End Select
            End Get
        End Property

        ''' <summary>Item(row, column) is a cell relative to the range; Item(n) the n-th cell, row or column.
        ''' Setting it sets the cell's value.</summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return ItemRange(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                ItemRange(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        Private Function ItemRange(rowIndex As Object, columnIndex As Object) As Range
            If columnIndex IsNot Nothing AndAlso Not TypeOf columnIndex Is System.Reflection.Missing Then
                Dim c = If(TypeOf columnIndex Is String, ColumnNumber(CStr(columnIndex)), CInt(columnIndex))
                Return Cell(Row1 + CInt(rowIndex) - 1, Col1 + c - 1)
            End If
            Select Case Mode
                Case RangeMode.Rows
                    If TypeOf rowIndex Is String Then Return Rowsof(Parse(Sheet, CStr(rowIndex)))
                    Return New Range(Sheet, Row1 + CInt(rowIndex) - 1, Col1, Row1 + CInt(rowIndex) - 1, Col2, RangeMode.Rows)
                Case RangeMode.Columns
                    If TypeOf rowIndex Is String Then
                        Dim s = CStr(rowIndex)
                        If Not s.Contains(":") Then s &= ":" & s
                        Dim r = Parse(Sheet, s)
                        Return New Range(Sheet, Row1, r.Col1, Row2, r.Col2, RangeMode.Columns)
                    End If
                    Return New Range(Sheet, Row1, Col1 + CInt(rowIndex) - 1, Row2, Col1 + CInt(rowIndex) - 1, RangeMode.Columns)
                Case Else
                    Dim n = CInt(rowIndex) - 1
                    Dim width = Col2 - Col1 + 1
                    Return Cell(Row1 + n \ width, Col1 + n Mod width)
            End Select
        End Function

        Private Function Rowsof(r As Range) As Range
            Return New Range(Sheet, r.Row1, Col1, r.Row2, Col2, RangeMode.Rows)
        End Function

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet, Row1, Col1, Row2, Col2)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet, Row1, Col1, Row2, Col2, RangeMode.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Sheet, Row1, Col1, Row2, Col2, RangeMode.Columns)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Sheet, Row1, 1, Row2, Worksheet.MaxColumns, RangeMode.Rows)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet, 1, Col1, Worksheet.MaxRows, Col2, RangeMode.Columns)
            End Get
        End Property

        Public Function Resize(Optional RowSize As Object = Nothing, Optional ColumnSize As Object = Nothing) As Range
            Dim rows = If(RowSize Is Nothing OrElse TypeOf RowSize Is System.Reflection.Missing, Row2 - Row1 + 1, CInt(RowSize))
            Dim cols = If(ColumnSize Is Nothing OrElse TypeOf ColumnSize Is System.Reflection.Missing, Col2 - Col1 + 1, CInt(ColumnSize))
            Return New Range(Sheet, Row1, Col1, Row1 + rows - 1, Col1 + cols - 1)
        End Function

        Public Function Offset(Optional RowOffset As Object = Nothing, Optional ColumnOffset As Object = Nothing) As Range
            Dim dr = If(RowOffset Is Nothing OrElse TypeOf RowOffset Is System.Reflection.Missing, 0, CInt(RowOffset))
            Dim dc = If(ColumnOffset Is Nothing OrElse TypeOf ColumnOffset Is System.Reflection.Missing, 0, CInt(ColumnOffset))
            Return New Range(Sheet, Row1 + dr, Col1 + dc, Row2 + dr, Col2 + dc, Mode)
        End Function

        ''' <summary>One cell: its value (Nothing when empty). More cells: a 1-based two-dimensional array.
        ''' Setting a two-dimensional array fills the cells from it; any other value goes into every cell.</summary>
        Public Property Value As Object
            Get
                If Row1 = Row2 AndAlso Col1 = Col2 Then Return Sheet.GetResult(Row1, Col1)
                Dim used = Sheet.UsedRange
                ' Excel sizes the array to the whole range, but here rows and columns past the
                ' sheet's used range are left out, so the array can be smaller than the range.
                Dim rows = Math.Max(1, Math.Min(Row2, Math.Max(used.Row2, Row1)) - Row1 + 1)
                Dim cols = Math.Max(1, Math.Min(Col2, Math.Max(used.Col2, Col1)) - Col1 + 1)
                Dim arr = Array.CreateInstance(GetType(Object), New Integer() {rows, cols}, New Integer() {1, 1})
                For r = 1 To rows
                    For c = 1 To cols
                        arr.SetValue(Sheet.GetResult(Row1 + r - 1, Col1 + c - 1), r, c)
                    Next
                Next
                Return arr
            End Get
            Set(value As Object)
                Dim arr = TryCast(value, Array)
                If arr IsNot Nothing AndAlso arr.Rank = 2 Then
                    Dim rows = Math.Min(Row2 - Row1 + 1, arr.GetLength(0))
                    Dim cols = Math.Min(Col2 - Col1 + 1, arr.GetLength(1))
                    For r = 0 To rows - 1
                        For c = 0 To cols - 1
                            Sheet.SetValue(Row1 + r, Col1 + c, arr.GetValue(arr.GetLowerBound(0) + r, arr.GetLowerBound(1) + c))
                        Next
                    Next
                ElseIf arr IsNot Nothing AndAlso arr.Rank = 1 AndAlso Not TypeOf value Is Byte() Then
                    ' A one-dimensional array fills only the first row in this stub, whereas Excel
                    ' repeats it in every row of the range.
                    For c = 0 To Math.Min(Col2 - Col1 + 1, arr.Length) - 1
                        Sheet.SetValue(Row1, Col1 + c, arr.GetValue(arr.GetLowerBound(0) + c))
                    Next
                Else
                    ' A single value reaches at most 65536 rows and 1024 columns from the first
                    ' cell here, while Excel fills the whole range.
                    For r = Row1 To Math.Min(Row2, Row1 + 65535)
                        For c = Col1 To Math.Min(Col2, Col1 + 1023)
                            Sheet.SetValue(r, c, value)
                        Next
                    Next
                End If
            End Set
        End Property

        Public Property Value2 As Object
            Get
                ' Value2 reads exactly what Value reads here, whereas Excel's Value2 gives dates
                ' and currency as Double.
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        ''' <summary>A formula is kept as written; Value reads its result.</summary>
        Public Property Formula As Object
            Get
                If Row1 = Row2 AndAlso Col1 = Col2 Then Return Sheet.GetValue(Row1, Col1)
                ' For several cells this stub returns the results array, whereas Excel returns the
                ' formulas.
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        Public Property FormulaR1C1 As Object
            Get
                ' The text comes back as stored, without Excel's conversion to R1C1 notation.
                If Row1 = Row2 AndAlso Col1 = Col2 Then Return Sheet.GetValue(Row1, Col1)
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        Public ReadOnly Property Text As Object
            Get
                ' Only the first cell is read and NumberFormat is ignored, whereas Excel gives the
                ' text as formatted.
                Dim v = Sheet.GetResult(Row1, Col1)
                Return If(v Is Nothing, "", v.ToString())
            End Get
        End Property

        Public ReadOnly Property Address(Optional RowAbsolute As Object = Nothing, Optional ColumnAbsolute As Object = Nothing) As String
            Get
                ' RowAbsolute and ColumnAbsolute are ignored, so the address is always absolute,
                ' unlike Excel, which makes the row or column relative when they are False.
                Dim a = "$" & ColumnLetters(Col1) & "$" & Row1
                If Row1 <> Row2 OrElse Col1 <> Col2 Then a &= ":$" & ColumnLetters(Col2) & "$" & Row2
                Return a
            End Get
        End Property

        ''' <summary>The filled block around the range's first cell.</summary>
        Public ReadOnly Property CurrentRegion As Range
            Get
                Dim used = Sheet.UsedRange
                ' Excel grows the region in every direction, but here it only runs down the first
                ' column from the first cell and out to the used range's last column.
                Dim r2 = Row1
                While r2 < used.Row2 AndAlso Sheet.GetValue(r2 + 1, Col1) IsNot Nothing
                    r2 += 1
                End While
                Return New Range(Sheet, Row1, Col1, r2, Math.Max(Col2, used.Col2))
            End Get
        End Property

        Public Sub ClearContents()
            For Each k In Sheet.Values.Keys.ToArray()
                Dim r = 0, c = 0
                Worksheet.SplitKey(k, r, c)
                If r >= Row1 AndAlso r <= Row2 AndAlso c >= Col1 AndAlso c <= Col2 Then Sheet.Values.Remove(k)
            Next
        End Sub

        Public Sub Clear()
            ' Excel's Clear also removes formats, but here it clears values only.
            ClearContents()
        End Sub

        ''' <summary>Whole rows are removed and the rows below move up; other ranges are cleared.</summary>
        Public Sub Delete(Optional Shift As Object = Nothing)
            If Col1 <> 1 OrElse Col2 <> Worksheet.MaxColumns Then
                ClearContents()
                Return
            End If
            MoveRows(Row2 + 1, -(Row2 - Row1 + 1))
        End Sub

        ''' <summary>Whole rows move down to make room; other ranges are left as they are.</summary>
        Public Sub Insert(Optional Shift As Object = Nothing, Optional CopyOrigin As Object = Nothing)
            If Col1 = 1 AndAlso Col2 = Worksheet.MaxColumns Then MoveRows(Row1, Row2 - Row1 + 1)
        End Sub

        Private Sub MoveRows(fromRow As Integer, delta As Integer)
            Dim moved As New Dictionary(Of Long, Object)
            For Each kv In Sheet.Values.ToArray()
                Dim r = 0, c = 0
                Worksheet.SplitKey(kv.Key, r, c)
                If delta < 0 AndAlso r >= fromRow + delta AndAlso r < fromRow Then
                    Sheet.Values.Remove(kv.Key)
                ElseIf r >= fromRow Then
                    Sheet.Values.Remove(kv.Key)
                    moved(Worksheet.Key(r + delta, c)) = kv.Value
                End If
            Next
            For Each kv In moved
                Sheet.Values(kv.Key) = kv.Value
            Next
        End Sub

        ''' <summary>Remembers the range for a later PasteSpecial.</summary>
        Public Function Copy(Optional Destination As Object = Nothing) As Object
            If TypeOf Destination Is Range Then
                PasteFrom(Me, CType(Destination, Range))
            Else
                Sheet.Application.CopiedRange = Me
            End If
            Return True
        End Function

        ''' <summary>Pastes the values of the range last copied.</summary>
        Public Function PasteSpecial(Optional Paste As XlPasteType = XlPasteType.xlPasteAll, Optional Operation As Object = Nothing,
                                     Optional SkipBlanks As Object = Nothing, Optional Transpose As Object = Nothing) As Object
            Dim source = Sheet.Application.CopiedRange
            ' Operation, SkipBlanks and Transpose are ignored here, and formulas are copied as
            ' written, not with their references shifted as Excel does.
            If source IsNot Nothing AndAlso Paste <> XlPasteType.xlPasteFormats AndAlso Paste <> XlPasteType.xlPasteColumnWidths Then PasteFrom(source, Me)
            Return True
        End Function

        Private Shared Sub PasteFrom(source As Range, target As Range)
            Dim used = source.Sheet.UsedRange
            ' Source cells past the used range are not copied, so the matching target cells keep
            ' their values, where Excel would blank them.
            For r = source.Row1 To Math.Min(source.Row2, used.Row2)
                For c = source.Col1 To Math.Min(source.Col2, used.Col2)
                    target.Sheet.SetValue(target.Row1 + r - source.Row1, target.Col1 + c - source.Col1, source.Sheet.GetValue(r, c))
                Next
            Next
        End Sub

        ''' <summary>Visible cells are all cells here.</summary>
        Public Function SpecialCells(Type As XlCellType, Optional Value As Object = Nothing) As Range
            ' Every cell type returns the whole range in this stub, whereas Excel returns only the
            ' matching cells.
            Return Me
        End Function

        ''' <summary>Filters are not applied here.</summary>
        Public Function AutoFilter(Optional Field As Object = Nothing, Optional Criteria1 As Object = Nothing, Optional [Operator] As Object = Nothing,
                                   Optional Criteria2 As Object = Nothing, Optional VisibleDropDown As Object = Nothing) As Object
            Return True
        End Function

        Public Function [Select]() As Object
            Sheet.Activate()
            Return True
        End Function

        Public Function Activate() As Object
            Sheet.Activate()
            Return True
        End Function

        Public Function AutoFit() As Object
            ' AutoFit changes nothing here, whereas Excel sizes columns or rows to their contents.
            Return True
        End Function

        ' Formatting is kept on this range object only and not written to files.
        Public Property MergeCells As Object
        Public Property NumberFormat As Object
        Public Property ColumnWidth As Object
        Public ReadOnly Property Font As New Font()
        Public ReadOnly Property Interior As New Interior()

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            ' Only up to the last filled row and column: an entire row or column would be too many.
            Dim used = Sheet.UsedRange
            Dim r2 = Math.Min(Row2, Math.Max(used.Row2, Row1)), c2 = Math.Min(Col2, Math.Max(used.Col2, Col1))
            Dim list As New List(Of Range)
            Select Case Mode
                Case RangeMode.Rows
                    For r = Row1 To r2
                        list.Add(New Range(Sheet, r, Col1, r, Col2, RangeMode.Rows))
                    Next
                Case RangeMode.Columns
                    For c = Col1 To c2
                        list.Add(New Range(Sheet, Row1, c, Row2, c, RangeMode.Columns))
                    Next
                Case Else
                    For r = Row1 To r2
                        For c = Col1 To c2
                            list.Add(Cell(r, c))
                        Next
                    Next
            End Select
            Return list.GetEnumerator()
        End Function
    End Class
End Namespace
