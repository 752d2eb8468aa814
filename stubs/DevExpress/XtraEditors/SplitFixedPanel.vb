' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SplitFixedPanel (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum
End Namespace
