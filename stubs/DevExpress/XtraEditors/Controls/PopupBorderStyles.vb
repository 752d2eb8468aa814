' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.PopupBorderStyles (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum PopupBorderStyles
        [Default]
        Simple
        Flat
        Style3D
        NoBorder
    End Enum
End Namespace
