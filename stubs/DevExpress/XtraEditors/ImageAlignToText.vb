' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ImageAlignToText (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum
End Namespace
