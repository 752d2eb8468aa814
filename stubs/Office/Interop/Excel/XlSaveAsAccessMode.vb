' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlSaveAsAccessMode
        xlExclusive = 3
    End Enum
End Namespace
