' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PdfExportOptions.
Namespace DevExpress.XtraPrinting
    Public Class PdfExportOptions
        Public Property ShowPrintDialogOnOpen As Boolean
    End Class
End Namespace
