' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.DockVisibility.
Namespace DevExpress.XtraBars.Docking
    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum
End Namespace
