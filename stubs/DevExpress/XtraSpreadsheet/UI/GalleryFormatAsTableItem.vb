' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.GalleryFormatAsTableItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class GalleryFormatAsTableItem
        Inherits DevExpress.XtraBars.BarButtonItem
    End Class
End Namespace
