' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ProgressViewStyle (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum ProgressViewStyle
        Solid
        Broken
    End Enum
End Namespace
