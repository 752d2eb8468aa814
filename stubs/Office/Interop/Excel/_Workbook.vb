' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel._Workbook, the interface of Workbook.
Namespace Microsoft.Office.Interop.Excel
    Public Interface _Workbook
        Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
    End Interface
End Namespace
