' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonVisibility.
Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonVisibility
        Auto
        Visible
        Hidden
    End Enum
End Namespace
