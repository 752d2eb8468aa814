' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.LabelLineOrientation (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
End Namespace
