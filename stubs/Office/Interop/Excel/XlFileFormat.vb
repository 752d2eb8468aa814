' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlFileFormat.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
    End Enum
End Namespace
