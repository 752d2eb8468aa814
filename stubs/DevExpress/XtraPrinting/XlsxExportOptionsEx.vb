' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.XlsxExportOptionsEx.
Namespace DevExpress.XtraPrinting
    Public Class XlsxExportOptionsEx
        Public Property SheetName As String
        Public Property ExportType As DevExpress.Export.ExportType
    End Class
End Namespace
