' Stand-in for Office automation (Excel): reads and writes the files of the in-memory workbooks,
' .xlsx / .xlsm through ClosedXML and .xls through NPOI.
Imports System.IO
Imports ClosedXML.Excel
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel
    Friend NotInheritable Class WorkbookFile

        ''' <summary>A Windows path's backslashes become the separator of this system.</summary>
        Friend Shared Function LocalPath(fileName As String) As String
            Return fileName.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Private Shared Function IsXls(fileName As String) As Boolean
            Return String.Equals(Path.GetExtension(fileName), ".xls", StringComparison.OrdinalIgnoreCase)
        End Function

        Friend Shared Sub Read(fileName As String, book As Workbook)
            If IsXls(fileName) Then
                Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Dim wb As New HSSFWorkbook(fs)
                    For i = 0 To wb.NumberOfSheets - 1
                        Dim src = wb.GetSheetAt(i)
                        Dim ws = book.Sheets.AddNamed(src.SheetName)
                        If wb.IsSheetHidden(i) Then ws.Visible = XlSheetVisibility.xlSheetHidden
                        For Each row As IRow In src
                            For Each cell In row.Cells
                                ' Formula cells are read as their cached results, so the formula
                                ' itself is lost, whereas Excel keeps the formula.
                                ws.SetValue(cell.RowIndex + 1, cell.ColumnIndex + 1, NpoiValue(cell, cell.CellType))
                            Next
                        Next
                    Next
                    If wb.NumberOfSheets > 0 Then book.Sheets.Active = book.Sheets.Find(wb.GetSheetAt(wb.ActiveSheetIndex).SheetName)
                End Using
            Else
                Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Using wb As New XLWorkbook(fs)
                        For Each src In wb.Worksheets
                            Dim ws = book.Sheets.AddNamed(src.Name)
                            ' A very hidden sheet becomes merely hidden here, whereas Excel keeps
                            ' the two states apart.
                            If src.Visibility <> XLWorksheetVisibility.Visible Then ws.Visible = XlSheetVisibility.xlSheetHidden
                            For Each cell In src.CellsUsed()
                                Dim v = If(cell.HasFormula, cell.CachedValue, cell.Value)
                                If cell.HasFormula AndAlso v.IsBlank Then v = Calculated(cell)
                                ws.SetValue(cell.Address.RowNumber, cell.Address.ColumnNumber, ClosedXmlValue(v))
                            Next
                            If src.TabActive Then book.Sheets.Active = ws
                        Next
                    End Using
                End Using
            End If
        End Sub

        ''' <summary>A formula saved without its result (as ClosedXML saves them) is calculated by ClosedXML.</summary>
        Private Shared Function Calculated(cell As IXLCell) As XLCellValue
            Try
                Return cell.Value
            Catch ex As Exception
                Return Blank.Value
            End Try
        End Function

        Private Shared Function ClosedXmlValue(v As XLCellValue) As Object
            Select Case v.Type
                Case XLDataType.Blank : Return Nothing
                Case XLDataType.Boolean : Return v.GetBoolean()
                Case XLDataType.Number : Return v.GetNumber()
                Case XLDataType.DateTime : Return v.GetDateTime()
                Case XLDataType.TimeSpan : Return v.GetTimeSpan().TotalDays
                Case Else : Return v.ToString()
            End Select
        End Function

        Private Shared Function NpoiValue(cell As ICell, type As CellType) As Object
            Select Case type
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                    Return cell.NumericCellValue
                Case CellType.String : Return cell.StringCellValue
                Case CellType.Boolean : Return cell.BooleanCellValue
                Case CellType.Formula : Return NpoiValue(cell, cell.CachedFormulaResultType)
                Case Else : Return Nothing
            End Select
        End Function

        Friend Shared Sub Write(fileName As String, book As Workbook)
            If IsXls(fileName) Then
                Dim wb As New HSSFWorkbook()
                Dim dateStyle = wb.CreateCellStyle()
                ' Every date cell gets this one format, and other number formats, fonts and widths
                ' are not written, unlike a save from Excel, which keeps the workbook's
                ' formatting.
                dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd-mmm-yyyy")
                For Each ws As Worksheet In book.Sheets
                    Dim dest = wb.CreateSheet(ws.Name)
                    For Each kv In ws.Values
                        Dim r = 0, c = 0
                        Worksheet.SplitKey(kv.Key, r, c)
                        Dim row = If(dest.GetRow(r - 1), dest.CreateRow(r - 1))
                        Dim cell = row.CreateCell(c - 1)
                        Dim v = kv.Value
                        If TypeOf v Is Date Then
                            cell.SetCellValue(CDate(v))
                            cell.CellStyle = dateStyle
                        ElseIf TypeOf v Is Boolean Then
                            cell.SetCellValue(CBool(v))
                        ElseIf IsNumber(v) Then
                            cell.SetCellValue(CDbl(v))
                        ElseIf IsFormula(v) Then
                            Try
                                cell.SetCellFormula(CStr(v).Substring(1).Trim())
                            Catch ex As Exception
                                cell.SetCellValue(CStr(v))
                            End Try
                        Else
                            cell.SetCellValue(v.ToString())
                        End If
                    Next
                    If ws.Visible <> XlSheetVisibility.xlSheetVisible Then wb.SetSheetHidden(wb.GetSheetIndex(dest), SheetState.Hidden)
                Next
                Try
                    HSSFFormulaEvaluator.EvaluateAllFormulaCells(wb)
                Catch ex As Exception
                    ' A formula NPOI cannot calculate keeps no result; Excel calculates it on opening.
                End Try
                Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                    wb.Write(fs)
                End Using
            Else
                ' Neither writer records which sheet is active, whereas Excel saves the active
                ' sheet with the file.
                Using wb = ToClosedXml(book)
                    wb.SaveAs(fileName)
                End Using
            End If
        End Sub

        ''' <summary>The workbook's sheets as a ClosedXML workbook (formulas as formulas).</summary>
        Private Shared Function ToClosedXml(book As Workbook) As XLWorkbook
            Dim wb As New XLWorkbook()
            For Each ws As Worksheet In book.Sheets
                Dim dest = wb.AddWorksheet(ws.Name)
                For Each kv In ws.Values
                    Dim r = 0, c = 0
                    Worksheet.SplitKey(kv.Key, r, c)
                    Dim v = kv.Value
                    Dim cell = dest.Cell(r, c)
                    If TypeOf v Is Date Then
                        cell.Value = CDate(v)
                    ElseIf TypeOf v Is Boolean Then
                        cell.Value = CBool(v)
                    ElseIf IsNumber(v) Then
                        cell.Value = CDbl(v)
                    ElseIf IsFormula(v) Then
                        cell.FormulaA1 = CStr(v).Substring(1).Trim()
                    Else
                        cell.Value = v.ToString()
                    End If
                Next
                If ws.Visible <> XlSheetVisibility.xlSheetVisible Then dest.Visibility = XLWorksheetVisibility.Hidden
            Next
            Return wb
        End Function

        ''' <summary>The value of a cell: a formula's result as ClosedXML calculates it over the workbook's
        ''' cells (an error value reads as its text, e.g. "#N/A"); any other value as kept.</summary>
        Friend Shared Function Result(book As Workbook, sheet As Worksheet, row As Integer, column As Integer) As Object
            Dim v = sheet.GetValue(row, column)
            If Not IsFormula(v) Then Return v
            Using wb = ToClosedXml(book)
                Return ClosedXmlValue(Calculated(wb.Worksheet(sheet.Name).Cell(row, column)))
            End Using
        End Function

        ''' <summary>Text written as "=..." is a formula: the file gets it as one, for Excel to calculate.</summary>
        Private Shared Function IsFormula(v As Object) As Boolean
            Return TypeOf v Is String AndAlso CStr(v).StartsWith("=") AndAlso CStr(v).Length > 1
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function
    End Class
End Namespace
