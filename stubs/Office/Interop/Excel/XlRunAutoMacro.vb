' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlRunAutoMacro.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlRunAutoMacro
        xlAutoOpen = 1
    End Enum
End Namespace
