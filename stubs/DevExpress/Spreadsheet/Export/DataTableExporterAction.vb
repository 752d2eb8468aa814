' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Export.DataTableExporterAction.
Namespace DevExpress.Spreadsheet.Export
    Public Enum DataTableExporterAction
        [Continue] = 0
        SkipRow = 1
        [Stop] = 2
    End Enum
End Namespace
