' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.TextEditStyles (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
End Namespace
