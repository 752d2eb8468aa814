' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarGroupStyle.
Namespace DevExpress.XtraNavBar
    Public Enum NavBarGroupStyle
        [Default]
        SmallIconsText
        SmallIconsList
        LargeIconsText
        LargeIconsList
        ControlContainer
    End Enum
End Namespace
