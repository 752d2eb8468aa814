' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipAnchor.
Namespace DevExpress.Utils
    Public Enum ToolTipAnchor
        [Default]
        BottomCenter
        Cursor
        [Object]
    End Enum
End Namespace
