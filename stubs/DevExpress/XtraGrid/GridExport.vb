' Stand-in for the DevExpress grid suite: writes a view's visible columns and rows to xlsx (ClosedXML), xls (NPOI), csv and pdf (PDFsharp).
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Friend Module GridExport
        ''' The value written for a cell: numbers and dates as they are, other values as the text the grid shows.
        Private Function CellValue(view As ColumnView, rowHandle As Integer, c As GridColumn) As Object
            Dim v As Object = view.GetRowCellValue(rowHandle, c)
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            If c.ColumnEdit Is Nothing AndAlso (TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is DateTime) Then Return v
            Return view.GetRowCellDisplayText(rowHandle, c)
        End Function

        Sub ToXlsx(view As ColumnView, filePath As String)
            ToXlsx(view, filePath, Nothing, "Sheet1")
        End Sub

        ''' Writes to the file named, or to the stream when no file is named.
        Sub ToXlsx(view As ColumnView, filePath As String, stream As Stream, sheetName As String)
            Dim cols As List(Of GridColumn) = view.GetExportColumns()
            Using wb As New ClosedXML.Excel.XLWorkbook()
                Dim ws = wb.Worksheets.Add(If(String.IsNullOrEmpty(sheetName), "Sheet1", sheetName))
                For j = 0 To cols.Count - 1
                    ws.Cell(1, j + 1).Value = cols(j).Caption
                    ws.Cell(1, j + 1).Style.Font.Bold = True
                Next
                For i = 0 To view.RowCount - 1
                    For j = 0 To cols.Count - 1
                        Dim v As Object = CellValue(view, i, cols(j))
                        Dim cell = ws.Cell(i + 2, j + 1)
                        If v Is Nothing Then Continue For
                        If TypeOf v Is DateTime Then
                            cell.Value = CDate(v)
                        ElseIf TypeOf v Is String Then
                            cell.Value = CStr(v)
                        Else
                            cell.Value = CDbl(v)
                            If cols(j).DisplayFormat.FormatString <> "" AndAlso Not cols(j).DisplayFormat.FormatString.Contains("{") Then
                                cell.Style.NumberFormat.Format = cols(j).DisplayFormat.FormatString
                            End If
                        End If
                    Next
                Next
                If stream IsNot Nothing Then
                    wb.SaveAs(stream)
                Else
                    wb.SaveAs(filePath)
                End If
            End Using
        End Sub

        Sub ToXls(view As ColumnView, filePath As String)
            Dim cols As List(Of GridColumn) = view.GetExportColumns()
            Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim ws = wb.CreateSheet("Sheet1")
            Dim dateStyle = wb.CreateCellStyle()
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd/mm/yyyy")
            Dim header = ws.CreateRow(0)
            For j = 0 To cols.Count - 1
                header.CreateCell(j).SetCellValue(cols(j).Caption)
            Next
            For i = 0 To view.RowCount - 1
                Dim r = ws.CreateRow(i + 1)
                For j = 0 To cols.Count - 1
                    Dim v As Object = CellValue(view, i, cols(j))
                    If v Is Nothing Then Continue For
                    Dim cell = r.CreateCell(j)
                    If TypeOf v Is DateTime Then
                        cell.SetCellValue(CDate(v))
                        cell.CellStyle = dateStyle
                    ElseIf TypeOf v Is String Then
                        cell.SetCellValue(CStr(v))
                    Else
                        cell.SetCellValue(CDbl(v))
                    End If
                Next
            Next
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                wb.Write(fs)
            End Using
            wb.Close()
        End Sub

        Private Function CsvField(s As String) As String
            If s.Contains(",") OrElse s.Contains("""") OrElse s.Contains(vbLf) Then Return """" & s.Replace("""", """""") & """"
            Return s
        End Function

        Sub ToCsv(view As ColumnView, filePath As String)
            Dim cols As List(Of GridColumn) = view.GetExportColumns()
            Using w As New StreamWriter(filePath, False, Text.Encoding.UTF8)
                w.WriteLine(String.Join(",", cols.Select(Function(c) CsvField(c.Caption))))
                For i = 0 To view.RowCount - 1
                    Dim h As Integer = i
                    w.WriteLine(String.Join(",", cols.Select(Function(c) CsvField(view.GetRowCellDisplayText(h, c)))))
                Next
            End Using
        End Sub

        ''' The rows as text lines, for printing: header first.
        Friend Function TextRows(view As ColumnView) As List(Of String())
            Dim cols As List(Of GridColumn) = view.GetExportColumns()
            Dim rows As New List(Of String())
            rows.Add(cols.Select(Function(c) c.Caption).ToArray())
            For i = 0 To view.RowCount - 1
                Dim h As Integer = i
                rows.Add(cols.Select(Function(c) view.GetRowCellDisplayText(h, c)).ToArray())
            Next
            Return rows
        End Function

        Sub ToPdf(view As ColumnView, filePath As String)
            GridPdfFontResolver.Register()
            Dim rows As List(Of String()) = TextRows(view)
            Dim cols As List(Of GridColumn) = view.GetExportColumns()
            Dim doc As New PdfSharp.Pdf.PdfDocument()
            Dim font As New PdfSharp.Drawing.XFont("Arial", 8)
            Dim bold As New PdfSharp.Drawing.XFont("Arial", 8, PdfSharp.Drawing.XFontStyleEx.Bold)
            Dim total As Double = Math.Max(1, cols.Sum(Function(c) Math.Max(c.Width, 20)))
            Dim page As PdfSharp.Pdf.PdfPage = Nothing
            Dim gfx As PdfSharp.Drawing.XGraphics = Nothing
            Dim y As Double = 0
            Const margin As Double = 30
            Const lineHeight As Double = 12
            For r = 0 To rows.Count - 1
                If page Is Nothing OrElse y + lineHeight > page.Height.Point - margin Then
                    If gfx IsNot Nothing Then gfx.Dispose()
                    page = doc.AddPage()
                    page.Orientation = PdfSharp.PageOrientation.Landscape
                    gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                    y = margin
                End If
                Dim x As Double = margin
                Dim usable As Double = page.Width.Point - 2 * margin
                For j = 0 To cols.Count - 1
                    Dim w As Double = usable * Math.Max(cols(j).Width, 20) / total
                    ' Each row is drawn as plain 8-point text in a landscape page, with no cell
                    ' colours, borders or grouping, whereas the DevExpress grid's own PDF export
                    ' keeps the grid's look.
                    gfx.DrawString(rows(r)(j), If(r = 0, bold, font), PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(x + 1, y, w - 2, lineHeight), PdfSharp.Drawing.XStringFormats.TopLeft)
                    x += w
                Next
                y += lineHeight
            Next
            If gfx IsNot Nothing Then gfx.Dispose()
            If doc.PageCount = 0 Then doc.AddPage()
            doc.Save(filePath)
        End Sub

        Sub Preview(view As ColumnView)
            Dim rows As List(Of String()) = TextRows(view)
            Dim index As Integer = 0
            Dim pd As New System.Drawing.Printing.PrintDocument()
            AddHandler pd.BeginPrint, Sub(s, e) index = 0
            AddHandler pd.PrintPage,
                Sub(s, e)
                    Dim f As New System.Drawing.Font("Arial", 8)
                    Dim y As Single = e.MarginBounds.Top
                    Dim colW As Single = e.MarginBounds.Width / Math.Max(1, rows(0).Length)
                    While index < rows.Count AndAlso y + f.Height <= e.MarginBounds.Bottom
                        For j = 0 To rows(index).Length - 1
                            e.Graphics.DrawString(rows(index)(j), f, System.Drawing.Brushes.Black, New System.Drawing.RectangleF(e.MarginBounds.Left + j * colW, y, colW, f.Height))
                        Next
                        y += f.Height
                        index += 1
                    End While
                    e.HasMorePages = index < rows.Count
                End Sub
            ' A WinForms PrintPreviewDialog is shown here, not the DevExpress print preview window
            ' that the grid itself opens.
            Using dlg As New Windows.Forms.PrintPreviewDialog()
                dlg.Document = pd
                dlg.ShowDialog()
            End Using
        End Sub
    End Module
End Namespace
