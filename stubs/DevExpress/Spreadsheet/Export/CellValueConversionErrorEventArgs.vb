' Stand-in for the DevExpress WinForms suite: DevExpress.Spreadsheet.Export.CellValueConversionErrorEventArgs.
Namespace DevExpress.Spreadsheet.Export
    Public Class CellValueConversionErrorEventArgs
        Inherits EventArgs

        Public Sub New(cell As Cell)
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cell As Cell
        Public Property DataTableValue As Object
        Public Property Action As DataTableExporterAction = DataTableExporterAction.Continue
    End Class
End Namespace
