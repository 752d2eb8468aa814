' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.ZoomEditItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class ZoomEditItem
        Inherits DevExpress.XtraBars.BarItem

        Public Property Edit As Object
        Public Property EditValue As Object
        Public Property EditWidth As Integer
    End Class
End Namespace
