' Stand-in for Office automation (Outlook): Microsoft.Office.Interop.Outlook.OlItemType.
Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlItemType
        olMailItem = 0
    End Enum
End Namespace
