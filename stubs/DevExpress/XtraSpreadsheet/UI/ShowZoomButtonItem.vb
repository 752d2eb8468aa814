' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.ShowZoomButtonItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class ShowZoomButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Property Size As Size
        Public Property SmallWithTextWidth As Integer
    End Class
End Namespace
