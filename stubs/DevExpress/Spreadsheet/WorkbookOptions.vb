' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.WorkbookOptions.
Namespace DevExpress.Spreadsheet
    Public Class WorkbookOptions
        Public Property Culture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
    End Class
End Namespace
