' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlDirection.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlDirection
        xlDown = -4121
        xlUp = -4162
    End Enum
End Namespace
