' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.XlsExportOptions.
Namespace DevExpress.XtraPrinting
    Public Class XlsExportOptions
        Public Property SheetName As String
    End Class
End Namespace
