' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class SpreadsheetCommandBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem

        Public Property CommandName As String
    End Class
End Namespace
