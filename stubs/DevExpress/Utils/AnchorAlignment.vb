' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.AnchorAlignment.
Namespace DevExpress.Utils
    Public Enum AnchorAlignment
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
    End Enum
End Namespace
