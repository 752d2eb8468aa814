' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SplitCollapsePanel (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum SplitCollapsePanel
        None
        Panel1
        Panel2
    End Enum
End Namespace
