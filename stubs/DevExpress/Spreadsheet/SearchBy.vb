' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.SearchBy.
Namespace DevExpress.Spreadsheet
    Public Enum SearchBy
        Rows = 0
        Columns = 1
    End Enum
End Namespace
