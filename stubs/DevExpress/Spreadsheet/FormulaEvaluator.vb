' Stand-in for the DevExpress WinForms suite: the few worksheet formulas the program writes
' (COUNTA, COUNT, SUM over one range). Any other formula keeps its last value.
Namespace DevExpress.Spreadsheet
    Friend Module FormulaEvaluator

        Public Function Evaluate(sheet As Worksheet, formula As String) As CellValue
            Dim m = System.Text.RegularExpressions.Regex.Match(formula, "^=\s*(COUNTA|COUNT|SUM)\s*\(\s*(?:RANGE\s*\(\s*)?(\$?[A-Z]*\$?\d*(?::\$?[A-Z]*\$?\d*)?)\s*\)?\s*\)\s*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success OrElse m.Groups(2).Value = "" Then Return Nothing
            Dim range As CellRange = CellRange.Parse(sheet, m.Groups(2).Value)
            Dim cells = sheet.UsedCells.Where(Function(c) range.Contains(c) AndAlso String.IsNullOrEmpty(c.Formula)).ToList()
            Select Case m.Groups(1).Value.ToUpperInvariant()
                Case "COUNTA" : Return CellValue.FromObject(cells.Count)
                Case "COUNT" : Return CellValue.FromObject(cells.LongCount(Function(c) c.Value.IsNumeric))
                Case Else : Return CellValue.FromObject(cells.Where(Function(c) c.Value.IsNumeric).Sum(Function(c) c.Value.NumericValue))
            End Select
        End Function

    End Module
End Namespace
