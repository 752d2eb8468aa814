' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.RangeProvider.
Namespace DevExpress.Spreadsheet
    Public Class RangeProvider
        Private ReadOnly m_Workbook As Workbook
        Private ReadOnly m_Sheet As Worksheet

        Friend Sub New(workbook As Workbook, sheet As Worksheet)
            m_Workbook = workbook
            m_Sheet = sheet
        End Sub

        Default Public ReadOnly Property Item(reference As String) As CellRange
            Get
                Dim ws As Worksheet = If(m_Sheet, m_Workbook.Worksheets.ActiveWorksheet)
                Dim bang As Integer = reference.LastIndexOf("!"c)
                If bang > 0 Then
                    ws = m_Workbook.Worksheets(reference.Substring(0, bang).Trim("'"c))
                    reference = reference.Substring(bang + 1)
                End If
                ' Defined names are parsed as cell references here; DevExpress resolves them as
                ' names.
                Return CellRange.Parse(ws, reference)
            End Get
        End Property
    End Class
End Namespace
