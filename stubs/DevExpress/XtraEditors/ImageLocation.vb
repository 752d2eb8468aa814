' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ImageLocation (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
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
        MiddleTop
        AboveText
        Near
    End Enum
End Namespace
