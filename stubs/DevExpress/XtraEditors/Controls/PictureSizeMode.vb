' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.PictureSizeMode (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
        StretchHorizontal
        StretchVertical
    End Enum
End Namespace
