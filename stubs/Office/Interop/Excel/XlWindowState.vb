' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlWindowState.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlWindowState
        xlMaximized = -4137
    End Enum
End Namespace
