' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel._Worksheet, the interface of Worksheet.
Namespace Microsoft.Office.Interop.Excel
    Public Interface _Worksheet
        ReadOnly Property UsedRange As Range
        ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
    End Interface
End Namespace
