' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Export.DataTableExporter.
Namespace DevExpress.Spreadsheet.Export
    ''' <summary>
    ''' This exporter has no Options and no custom converters, unlike DevExpress. Each value goes
    ''' through Convert.ChangeType, except that String columns take the display text and DateTime
    ''' columns take DateTimeValue.
    ''' </summary>
    Public Class DataTableExporter
        Private ReadOnly m_Range As CellRange
        Private ReadOnly m_Table As DataTable
        Private ReadOnly m_HasHeaders As Boolean

        Friend Sub New(range As CellRange, table As DataTable, rangeHasHeaders As Boolean)
            m_Range = range
            m_Table = table
            m_HasHeaders = rangeHasHeaders
        End Sub

        Public Event CellValueConversionError As CellValueConversionErrorEventHandler

        ''' <summary>Adds one DataTable row a range row, converting each cell to its column's type.</summary>
        Public Sub Export()
            For r As Integer = If(m_HasHeaders, 1, 0) To m_Range.RowCount - 1
                Dim dr As DataRow = m_Table.NewRow()
                For c As Integer = 0 To Math.Min(m_Range.ColumnCount, m_Table.Columns.Count) - 1
                    Dim cell As Cell = m_Range(r, c)
                    If cell.Value.IsEmpty Then Continue For
                    Dim col As DataColumn = m_Table.Columns(c)
                    Try
                        If col.DataType Is GetType(String) Then
                            dr(c) = cell.DisplayText
                        ElseIf col.DataType Is GetType(DateTime) Then
                            dr(c) = cell.Value.DateTimeValue
                        ElseIf cell.Value.IsText Then
                            dr(c) = Convert.ChangeType(cell.Value.TextValue, col.DataType, m_Range.Worksheet.Workbook.Options.Culture)
                        Else
                            dr(c) = Convert.ChangeType(cell.Value.ObjectValue, col.DataType)
                        End If
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                        Dim e As New CellValueConversionErrorEventArgs(cell)
                        RaiseEvent CellValueConversionError(Me, e)
                        If e.Action = DataTableExporterAction.Stop Then Return
                        If e.Action = DataTableExporterAction.SkipRow Then dr = Nothing : Exit For
                        dr(c) = If(e.DataTableValue, CObj(DBNull.Value))
                    End Try
                Next
                If dr IsNot Nothing Then m_Table.Rows.Add(dr)
            Next
        End Sub
    End Class
End Namespace
