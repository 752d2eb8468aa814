' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.CellRange.
Namespace DevExpress.Spreadsheet
    Public Class CellRange
        Private ReadOnly m_Sheet As Worksheet

        Friend Sub New(sheet As Worksheet, topRow As Integer, leftColumn As Integer, bottomRow As Integer, rightColumn As Integer)
            m_Sheet = sheet
            TopRowIndex = topRow
            LeftColumnIndex = leftColumn
            BottomRowIndex = bottomRow
            RightColumnIndex = rightColumn
        End Sub

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return m_Sheet
            End Get
        End Property

        Public ReadOnly Property TopRowIndex As Integer
        Public ReadOnly Property LeftColumnIndex As Integer
        Public ReadOnly Property BottomRowIndex As Integer
        Public ReadOnly Property RightColumnIndex As Integer

        Public ReadOnly Property RowCount As Integer
            Get
                Return BottomRowIndex - TopRowIndex + 1
            End Get
        End Property

        Public ReadOnly Property ColumnCount As Integer
            Get
                Return RightColumnIndex - LeftColumnIndex + 1
            End Get
        End Property

        ''' <summary>The cell at a row and column relative to the range.</summary>
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return m_Sheet.GetCell(TopRowIndex + row, LeftColumnIndex + column)
            End Get
        End Property

        ''' <summary>The n-th cell of the range, row by row.</summary>
        Default Public ReadOnly Property Item(index As Integer) As Cell
            Get
                Return m_Sheet.GetCell(TopRowIndex + index \ ColumnCount, LeftColumnIndex + index Mod ColumnCount)
            End Get
        End Property

        ''' <summary>The value of the range's first cell.</summary>
        Public Overridable Property Value As CellValue
            Get
                Return Item(0, 0).Value
            End Get
            Set(v As CellValue)
                For r As Integer = 0 To RowCount - 1
                    For c As Integer = 0 To ColumnCount - 1
                        Item(r, c).Value = v
                    Next
                Next
            End Set
        End Property

        Public Overridable Property Formula As String
            Get
                Return Item(0, 0).Formula
            End Get
            Set(v As String)
                ' Only the top-left cell gets the formula here; DevExpress puts it in every cell
                ' of the range and shifts its relative references.
                Item(0, 0).Formula = v
            End Set
        End Property

        Public Overridable ReadOnly Property DisplayText As String
            Get
                Return Item(0, 0).DisplayText
            End Get
        End Property

        Public Sub Clear()
            For Each c As Cell In m_Sheet.UsedCells.ToList()
                If Contains(c) Then m_Sheet.RemoveCell(c)
            Next
            m_Sheet.OnChanged()
        End Sub

        ''' <summary>Fills the range with the source range, repeated over its size.</summary>
        Public Sub CopyFrom(source As CellRange, Optional pasteOptions As PasteSpecial = PasteSpecial.All)
            ' pasteOptions is ignored here, so value, formula and number format are always copied
            ' and formulas are not shifted; DevExpress copies only the parts the options name and
            ' adjusts relative references.
            For r As Integer = 0 To RowCount - 1
                For c As Integer = 0 To ColumnCount - 1
                    Item(r, c).CopyCell(source(r Mod source.RowCount, c Mod source.ColumnCount))
                Next
            Next
            m_Sheet.OnChanged()
        End Sub

        ''' <summary>Cells of the range whose text matches.</summary>
        Public Function Search(text As String, options As SearchOptions) As IEnumerable(Of Cell)
            Dim found As New List(Of Cell)
            Dim cells = m_Sheet.UsedCells.Where(Function(x) Contains(x))
            If options IsNot Nothing AndAlso options.SearchBy = SearchBy.Columns Then
                cells = cells.OrderBy(Function(x) x.ColumnIndex).ThenBy(Function(x) x.RowIndex)
            Else
                cells = cells.OrderBy(Function(x) x.RowIndex).ThenBy(Function(x) x.ColumnIndex)
            End If
            Dim whole As Boolean = options IsNot Nothing AndAlso options.MatchEntireCellContents
            Dim cmp As StringComparison = If(options IsNot Nothing AndAlso options.MatchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            For Each x As Cell In cells
                ' Only display text is matched here, and SearchIn is ignored, so a formula's text
                ' is never searched, unlike DevExpress with SearchIn.Formulas.
                Dim t As String = x.DisplayText
                If (whole AndAlso String.Equals(t, text, cmp)) OrElse (Not whole AndAlso t.IndexOf(text, cmp) >= 0) Then found.Add(x)
            Next
            Return found
        End Function

        Public Function Search(text As String) As IEnumerable(Of Cell)
            Return Search(text, Nothing)
        End Function

        Public Function GetReferenceA1() As String
            Dim topLeft As String = ColumnCollection.ColumnName(LeftColumnIndex) & (TopRowIndex + 1).ToString()
            If RowCount = 1 AndAlso ColumnCount = 1 Then Return topLeft
            Return topLeft & ":" & ColumnCollection.ColumnName(RightColumnIndex) & (BottomRowIndex + 1).ToString()
        End Function

        Friend Function Contains(c As Cell) As Boolean
            Return c.RowIndex >= TopRowIndex AndAlso c.RowIndex <= BottomRowIndex AndAlso c.ColumnIndex >= LeftColumnIndex AndAlso c.ColumnIndex <= RightColumnIndex
        End Function

        ''' <summary>Reads "A1", "A1:C9", "A:A" or "3:3".</summary>
        Friend Shared Function Parse(sheet As Worksheet, reference As String) As CellRange
            Dim parts() As String = reference.Replace("$", "").Split(":"c)
            Dim r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer
            ParseRef(parts(0), r1, c1)
            If parts.Length > 1 Then ParseRef(parts(1), r2, c2) Else r2 = r1 : c2 = c1
            If r1 < 0 Then r1 = 0 : r2 = 1048575
            If c1 < 0 Then c1 = 0 : c2 = 16383
            Return New CellRange(sheet, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2))
        End Function

        Private Shared Sub ParseRef(s As String, ByRef row As Integer, ByRef col As Integer)
            s = s.Trim().ToUpperInvariant()
            Dim i As Integer = 0
            Dim c As Integer = 0
            While i < s.Length AndAlso Char.IsLetter(s(i))
                c = c * 26 + (AscW(s(i)) - 64)
                i += 1
            End While
            col = c - 1
            row = If(i < s.Length, CInt(s.Substring(i)) - 1, -1)
        End Sub
    End Class
End Namespace
