' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlDirection.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlDirection
        xlDown = -4121
    End Enum
End Namespace
