' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.BrickAlignment.
Namespace DevExpress.XtraPrinting
    Public Enum BrickAlignment
        None = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum
End Namespace
