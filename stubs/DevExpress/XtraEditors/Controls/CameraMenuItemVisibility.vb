' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.CameraMenuItemVisibility (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum
End Namespace
