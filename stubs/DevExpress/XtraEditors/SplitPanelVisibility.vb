' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SplitPanelVisibility (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum
End Namespace
