' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarDockStyle.
Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum
End Namespace
