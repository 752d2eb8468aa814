' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Export.CellValueConversionErrorEventHandler.
Namespace DevExpress.Spreadsheet.Export
    Public Delegate Sub CellValueConversionErrorEventHandler(sender As Object, e As CellValueConversionErrorEventArgs)
End Namespace
