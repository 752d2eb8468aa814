' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItemLinkAlignment.
Namespace DevExpress.XtraBars
    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
        Far
    End Enum
End Namespace
