' Stand-in for the DevExpress WinForms suite: reading and writing the files of DevExpress.Spreadsheet.Workbook
' (.xlsx through ClosedXML, .xls through NPOI, .csv as text).
Imports ClosedXML.Excel
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace DevExpress.Spreadsheet
    ''' <summary>
    ''' Only values, number formats and formulas are read, and only values and some formats are
    ''' written. Styles, merged cells, widths and other content are neither loaded nor saved, unlike
    ''' DevExpress.
    ''' </summary>
    Friend Module WorkbookFile

        Public Function FormatOf(fileName As String) As DocumentFormat
            Select Case IO.Path.GetExtension(fileName).ToLowerInvariant()
                Case ".xls" : Return DocumentFormat.Xls
                Case ".csv" : Return DocumentFormat.Csv
                Case ".txt" : Return DocumentFormat.Text
                Case Else : Return DocumentFormat.Xlsx
            End Select
        End Function

        Public Sub Load(book As Workbook, stream As IO.Stream, format As DocumentFormat)
            Select Case format
                Case DocumentFormat.Xls : LoadXls(book, stream)
                Case DocumentFormat.Csv, DocumentFormat.Text : LoadCsv(book, stream, If(format = DocumentFormat.Csv, ","c, ControlChars.Tab))
                Case Else : LoadXlsx(book, stream)
            End Select
        End Sub

        Public Sub Save(book As Workbook, stream As IO.Stream, format As DocumentFormat)
            Select Case format
                Case DocumentFormat.Xls : SaveXls(book, stream)
                Case DocumentFormat.Csv, DocumentFormat.Text : SaveCsv(book, stream, If(format = DocumentFormat.Csv, ","c, ControlChars.Tab))
                Case Else : SaveXlsx(book, stream)
            End Select
        End Sub

        Private Sub LoadXlsx(book As Workbook, stream As IO.Stream)
            Using xb As New XLWorkbook(stream)
                For Each xs As IXLWorksheet In xb.Worksheets
                    Dim ws As Worksheet = book.Worksheets.Add(xs.Name)
                    For Each xc As IXLCell In xs.CellsUsed()
                        Dim v As XLCellValue = If(xc.HasFormula, xc.CachedValue, xc.Value)
                        Dim o As Object = Nothing
                        Select Case v.Type
                            Case XLDataType.Number : o = v.GetNumber()
                            Case XLDataType.Text : o = v.GetText()
                            Case XLDataType.Boolean : o = v.GetBoolean()
                            Case XLDataType.DateTime : o = v.GetDateTime()
                            Case XLDataType.TimeSpan : o = v.GetTimeSpan().TotalDays
                            ' Error cells become text starting with "#" because there is no error
                            ' value here; DevExpress loads them as errors.
                            Case XLDataType.Error : o = "#" & v.GetError().ToString()
                        End Select
                        If o Is Nothing AndAlso Not xc.HasFormula Then Continue For
                        Dim c As Cell = ws.GetCell(xc.Address.RowNumber - 1, xc.Address.ColumnNumber - 1)
                        c.Value = CellValue.FromObject(o)
                        c.NumberFormat = xc.Style.NumberFormat.Format
                        If xc.HasFormula Then c.SetLoadedFormula("=" & xc.FormulaA1)
                    Next
                Next
            End Using
        End Sub

        Private Sub SaveXlsx(book As Workbook, stream As IO.Stream)
            Using xb As New XLWorkbook()
                For Each ws As Worksheet In book.Worksheets
                    Dim xs As IXLWorksheet = xb.Worksheets.Add(ws.Name)
                    ' Formulas are not written, so each cell keeps only its current value;
                    ' DevExpress saves the formula itself.
                    For Each c As Cell In ws.UsedCells
                        Dim xc As IXLCell = xs.Cell(c.RowIndex + 1, c.ColumnIndex + 1)
                        Dim v As CellValue = c.Value
                        If v.IsNumeric Then
                            xc.Value = v.NumericValue
                        ElseIf v.IsDateTime Then
                            xc.Value = v.DateTimeValue
                        ElseIf v.IsBoolean Then
                            xc.Value = v.BooleanValue
                        Else
                            xc.Value = v.ToString()
                        End If
                        If Not String.IsNullOrEmpty(c.NumberFormat) Then xc.Style.NumberFormat.Format = c.NumberFormat
                    Next
                Next
                xb.SaveAs(stream)
            End Using
        End Sub

        Private Sub LoadXls(book As Workbook, stream As IO.Stream)
            Dim hb As New HSSFWorkbook(stream)
            For i As Integer = 0 To hb.NumberOfSheets - 1
                Dim hs As ISheet = hb.GetSheetAt(i)
                Dim ws As Worksheet = book.Worksheets.Add(hs.SheetName)
                For r As Integer = hs.FirstRowNum To hs.LastRowNum
                    Dim hr As IRow = hs.GetRow(r)
                    If hr Is Nothing Then Continue For
                    For Each hc As ICell In hr.Cells
                        Dim t As CellType = hc.CellType
                        If t = CellType.Formula Then t = hc.CachedFormulaResultType
                        Dim o As Object = Nothing
                        Select Case t
                            Case CellType.Numeric
                                If DateUtil.IsCellDateFormatted(hc) Then o = DateTime.FromOADate(hc.NumericCellValue) Else o = hc.NumericCellValue
                            Case CellType.String : o = hc.StringCellValue
                            Case CellType.Boolean : o = hc.BooleanCellValue
                        End Select
                        ' Blank and error cells that hold no formula are skipped, so an xls error
                        ' value is lost on load.
                        If o Is Nothing AndAlso hc.CellType <> CellType.Formula Then Continue For
                        Dim c As Cell = ws.GetCell(hc.RowIndex, hc.ColumnIndex)
                        c.Value = CellValue.FromObject(o)
                        c.NumberFormat = hc.CellStyle.GetDataFormatString()
                        If hc.CellType = CellType.Formula Then c.SetLoadedFormula("=" & hc.CellFormula)
                    Next
                Next
            Next
        End Sub

        Private Sub SaveXls(book As Workbook, stream As IO.Stream)
            Dim hb As New HSSFWorkbook()
            Dim dateStyle As ICellStyle = hb.CreateCellStyle()
            dateStyle.DataFormat = hb.CreateDataFormat().GetFormat("dd/mm/yyyy")
            For Each ws As Worksheet In book.Worksheets
                Dim hs As ISheet = hb.CreateSheet(ws.Name)
                ' As with xlsx, formulas are lost. Every date gets the fixed format dd/mm/yyyy,
                ' and no other number format is written.
                For Each c As Cell In ws.UsedCells.OrderBy(Function(x) x.RowIndex).ThenBy(Function(x) x.ColumnIndex)
                    Dim hr As IRow = If(hs.GetRow(c.RowIndex), hs.CreateRow(c.RowIndex))
                    Dim hc As ICell = hr.CreateCell(c.ColumnIndex)
                    Dim v As CellValue = c.Value
                    If v.IsNumeric Then
                        hc.SetCellValue(v.NumericValue)
                    ElseIf v.IsDateTime Then
                        hc.SetCellValue(v.DateTimeValue.ToOADate())
                        hc.CellStyle = dateStyle
                    ElseIf v.IsBoolean Then
                        hc.SetCellValue(v.BooleanValue)
                    Else
                        hc.SetCellValue(v.ToString())
                    End If
                Next
            Next
            hb.Write(stream)
        End Sub

        Private Sub LoadCsv(book As Workbook, stream As IO.Stream, separator As Char)
            Dim ws As Worksheet = book.Worksheets.Add("Sheet1")
            Using reader As New IO.StreamReader(stream)
                Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(reader)
                    parser.SetDelimiters(separator.ToString())
                    parser.HasFieldsEnclosedInQuotes = True
                    Dim r As Integer = 0
                    While Not parser.EndOfData
                        Dim fields() As String = parser.ReadFields()
                        For c As Integer = 0 To fields.Length - 1
                            Dim d As Double
                            If Double.TryParse(fields(c), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                                ws.GetCell(r, c).Value = d
                            Else
                                ws.GetCell(r, c).Value = fields(c)
                            End If
                        Next
                        r += 1
                    End While
                End Using
            End Using
        End Sub

        Private Sub SaveCsv(book As Workbook, stream As IO.Stream, separator As Char)
            Dim ws As Worksheet = book.Worksheets.ActiveWorksheet
            Dim writer As New IO.StreamWriter(stream)
            For r As Integer = 0 To ws.LastUsedRow
                Dim fields As New List(Of String)
                For c As Integer = 0 To ws.LastUsedColumn
                    Dim t As String = ws.GetCell(r, c).DisplayText
                    If t.IndexOf(separator) >= 0 OrElse t.Contains("""") Then t = """" & t.Replace("""", """""") & """"
                    fields.Add(t)
                Next
                writer.WriteLine(String.Join(separator, fields))
            Next
            writer.Flush()
        End Sub

    End Module
End Namespace
