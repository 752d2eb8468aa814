' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarCanDockStyle.
Namespace DevExpress.XtraBars
    <Flags>
    Public Enum BarCanDockStyle
        None=0
        Floating=1
        Left=2
        Top=4
        Right=8
        Bottom=16
        Standalone=32
        All=63
    End Enum
End Namespace
