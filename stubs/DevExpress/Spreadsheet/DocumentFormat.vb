' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.DocumentFormat.
Namespace DevExpress.Spreadsheet
    Public Enum DocumentFormat
        Undefined = 0
        Xlsx = 1
        Xls = 2
        Csv = 3
        Text = 4
    End Enum
End Namespace
