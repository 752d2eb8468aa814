' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.CellValueType.
Namespace DevExpress.Spreadsheet
    Public Enum CellValueType
        None = 0
        [Boolean] = 1
        [Error] = 2
        Numeric = 3
        DateTime = 4
        Text = 5
        Unknown = 6
    End Enum
End Namespace
