' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.IBasePrintable.
Namespace DevExpress.XtraPrinting
    Public Interface IBasePrintable
    End Interface
End Namespace
