' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.XlsxExportOptions.
Namespace DevExpress.XtraPrinting
    Public Class XlsxExportOptions
        Public Property SheetName As String
    End Class
End Namespace
