' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.
Namespace DevExpress.XtraTreeList
    Public Enum DefaultNodeCheckBoxStyle
        [Default] = 0
        Check = 1
        Radio = 2
    End Enum
End Namespace
