' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.VerticalContentSplitting.
Namespace DevExpress.XtraPrinting
    Public Enum VerticalContentSplitting
        Exact = 0
        Smart = 1
    End Enum
End Namespace
