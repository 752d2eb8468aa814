' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.TileItemContentAlignment (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum
End Namespace
