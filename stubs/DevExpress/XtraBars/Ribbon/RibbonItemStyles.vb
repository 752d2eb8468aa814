' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonItemStyles.
Namespace DevExpress.XtraBars.Ribbon
    <Flags>
    Public Enum RibbonItemStyles
        [Default]=0
        Large=1
        SmallWithText=2
        SmallWithoutText=4
        All=7
    End Enum
End Namespace
