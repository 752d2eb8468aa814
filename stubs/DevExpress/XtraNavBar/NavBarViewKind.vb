' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarViewKind.
Namespace DevExpress.XtraNavBar
    Public Enum NavBarViewKind
        [Default]
        ExplorerBar
        SideBar
        NavigationPane
    End Enum
End Namespace
