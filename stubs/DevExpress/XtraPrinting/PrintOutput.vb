' Stand-in for the DevExpress WinForms suite: how the printing stand-in reads what it prints
' (a grid's rows, a chart's points) and writes it (PDF through PDFsharp, .xls/.xlsx through the
' spreadsheet stand-in, a plain preview window).
Imports System.Windows.Forms
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace DevExpress.XtraPrinting
    Friend Module PrintOutput

        ''' <summary>The rows a component shows: a header row and one row a record.</summary>
        Public Function RowsOf(component As Object) As List(Of String())
            Dim rows As New List(Of String())
            If component Is Nothing Then Return rows
            Dim chart As DevExpress.XtraCharts.ChartControl = TryCast(component, DevExpress.XtraCharts.ChartControl)
            If chart IsNot Nothing Then
                For Each s As DevExpress.XtraCharts.Series In chart.ShownSeries()
                    rows.Add(New String() {s.Name})
                    For Each p As DevExpress.XtraCharts.SeriesPoint In chart.PointsOf(s)
                        rows.Add(New String() {p.Argument, String.Join(", ", p.Values)})
                    Next
                Next
                Return rows
            End If
            Dim table As DataTable = TryCast(component, DataTable)
            If table IsNot Nothing Then
                rows.Add(table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
                For Each r As DataRow In table.Rows
                    If r.RowState <> DataRowState.Deleted Then rows.Add(r.ItemArray.Select(Function(v) Convert.ToString(v)).ToArray())
                Next
                Return rows
            End If
            Dim grid As DataGridView = FindGrid(TryCast(component, Control))
            If grid IsNot Nothing Then
                Dim cols = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
                rows.Add(cols.Select(Function(c) c.HeaderText).ToArray())
                For Each r As DataGridViewRow In grid.Rows
                    If r.IsNewRow Then Continue For
                    rows.Add(cols.Select(Function(c) Convert.ToString(r.Cells(c.Index).FormattedValue)).ToArray())
                Next
            End If
            Return rows
        End Function

        Private Function FindGrid(c As Control) As DataGridView
            If c Is Nothing Then Return Nothing
            If TypeOf c Is DataGridView Then Return DirectCast(c, DataGridView)
            For Each child As Control In c.Controls
                Dim g As DataGridView = FindGrid(child)
                If g IsNot Nothing Then Return g
            Next
            Return Nothing
        End Function

        Public Sub WriteSheet(fileName As String, rows As List(Of String()), format As DevExpress.Spreadsheet.DocumentFormat)
            Dim book As New DevExpress.Spreadsheet.Workbook()
            Dim ws As DevExpress.Spreadsheet.Worksheet = book.Worksheets(0)
            For r As Integer = 0 To rows.Count - 1
                For c As Integer = 0 To rows(r).Length - 1
                    Dim t As String = rows(r)(c)
                    Dim d As Double
                    ' Codes such as 007 stay text; 0 and 0.5 are numbers.
                    If t IsNot Nothing AndAlso (Not t.StartsWith("0") OrElse t = "0" OrElse t.StartsWith("0.")) AndAlso Double.TryParse(t, d) Then
                        ws.GetCell(r, c).Value = d
                    Else
                        ws.GetCell(r, c).Value = t
                    End If
                Next
            Next
            book.SaveDocument(fileName, format)
        End Sub

        Public Sub WritePdf(fileName As String, rows As List(Of String()), landscape As Boolean)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PlainFontResolver()
            Using doc As New PdfDocument()
                doc.Options.NoCompression = True
                doc.Options.CompressContentStreams = False
                Dim font As New XFont("Arial", 8)
                Dim page As PdfPage = Nothing
                Dim gfx As XGraphics = Nothing
                Dim y As Double = 0
                Dim cols As Integer = Math.Max(1, If(rows.Count = 0, 1, rows.Max(Function(r) r.Length)))
                For Each row As String() In rows
                    If page Is Nothing OrElse y > page.Height.Point - 40 OrElse row.Length = 0 Then
                        If gfx IsNot Nothing Then gfx.Dispose()
                        page = doc.AddPage()
                        page.Orientation = If(landscape, PdfSharp.PageOrientation.Landscape, PdfSharp.PageOrientation.Portrait)
                        gfx = XGraphics.FromPdfPage(page)
                        y = 40
                        If row.Length = 0 Then Continue For
                    End If
                    Dim width As Double = (page.Width.Point - 80) / If(row.Length = 1, 1, cols)
                    For c As Integer = 0 To row.Length - 1
                        gfx.DrawString(If(row(c), ""), font, XBrushes.Black, New XRect(40 + c * width, y, width - 4, 12), XStringFormats.TopLeft)
                    Next
                    y += 12
                Next
                If page Is Nothing Then doc.AddPage()
                If gfx IsNot Nothing Then gfx.Dispose()
                doc.Save(fileName)
            End Using
        End Sub

        ''' <summary>Shows the rows in a preview window and returns that window.</summary>
        Public Function Preview(rows As List(Of String()), modal As Boolean) As Form
            Dim f As New Form() With {.Text = "Print Preview", .Width = 900, .Height = 600, .StartPosition = FormStartPosition.CenterScreen}
            Dim g As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
            Dim cols As Integer = Math.Max(1, If(rows.Count = 0, 1, rows.Max(Function(r) r.Length)))
            For c As Integer = 1 To cols
                g.Columns.Add("c" & c.ToString(), "")
            Next
            For Each r As String() In rows
                g.Rows.Add(r.Cast(Of Object)().ToArray())
            Next
            f.Controls.Add(g)
            If modal Then f.ShowDialog() Else f.Show()
            Return f
        End Function

    End Module
End Namespace
