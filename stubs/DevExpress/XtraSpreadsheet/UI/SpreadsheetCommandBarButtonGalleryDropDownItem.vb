' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class SpreadsheetCommandBarButtonGalleryDropDownItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Property CommandName As String
    End Class
End Namespace
