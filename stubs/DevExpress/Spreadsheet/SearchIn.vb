' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.SearchIn.
Namespace DevExpress.Spreadsheet
    Public Enum SearchIn
        Formulas = 0
        Values = 1
        ValuesAndFormulas = 2
    End Enum
End Namespace
