' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.PasteSpecial.
Namespace DevExpress.Spreadsheet
    Public Enum PasteSpecial
        Values = 1
        Formulas = 2
        Formats = 4
        All = 127
    End Enum
End Namespace
