' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class SpreadsheetCommandBarSubItem
        Inherits DevExpress.XtraBars.BarSubItem

        Public Property CommandName As String
    End Class
End Namespace
