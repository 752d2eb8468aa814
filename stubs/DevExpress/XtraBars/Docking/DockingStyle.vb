' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.DockingStyle.
Namespace DevExpress.XtraBars.Docking
    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum
End Namespace
