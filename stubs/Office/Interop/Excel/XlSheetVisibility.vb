' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlSheetVisibility.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlSheetVisibility
        xlSheetVisible = -1
        xlSheetHidden = 0
    End Enum
End Namespace
