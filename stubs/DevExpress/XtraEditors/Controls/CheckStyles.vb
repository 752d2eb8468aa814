' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.CheckStyles (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum CheckStyles
        Standard
        Radio
    End Enum
End Namespace
