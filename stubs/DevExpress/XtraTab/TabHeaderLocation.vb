' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabHeaderLocation.
Namespace DevExpress.XtraTab
    Public Enum TabHeaderLocation
        Top
        Left
        Bottom
        Right
    End Enum
End Namespace
