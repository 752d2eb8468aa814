' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlCellType.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlCellType
        xlCellTypeVisible = 12
    End Enum
End Namespace
