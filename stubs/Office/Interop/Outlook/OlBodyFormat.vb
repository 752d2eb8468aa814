' Stand-in for Office automation (Outlook): Microsoft.Office.Interop.Outlook.OlBodyFormat.
Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlBodyFormat
        olFormatHTML = 2
    End Enum
End Namespace
