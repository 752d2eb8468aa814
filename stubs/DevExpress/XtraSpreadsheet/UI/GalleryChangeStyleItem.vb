' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.GalleryChangeStyleItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class GalleryChangeStyleItem
        Inherits DevExpress.XtraBars.BarButtonItem
    End Class
End Namespace
