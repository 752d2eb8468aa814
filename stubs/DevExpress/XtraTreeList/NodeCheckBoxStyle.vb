' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.NodeCheckBoxStyle.
Namespace DevExpress.XtraTreeList
    Public Enum NodeCheckBoxStyle
        [Default] = 0
        Check = 1
        Radio = 2
        None = 3
    End Enum
End Namespace
