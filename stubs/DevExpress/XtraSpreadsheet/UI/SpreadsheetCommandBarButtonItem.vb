' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class SpreadsheetCommandBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Property CommandName As String
    End Class
End Namespace
