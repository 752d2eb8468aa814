' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.StyleIndeterminate (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum StyleIndeterminate
        Unchecked
        Checked
        Grayed
        Inactive
    End Enum
End Namespace
