' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.XlPasteType.
Namespace Microsoft.Office.Interop.Excel
    ''' <summary>
    ''' Excel's XlPasteType has further members; only these five are declared here.
    ''' </summary>
    Public Enum XlPasteType
        xlPasteAll = -4104
        xlPasteAllUsingSourceTheme = 13
        xlPasteColumnWidths = 8
        xlPasteFormats = -4122
        xlPasteValues = -4163
    End Enum
End Namespace
