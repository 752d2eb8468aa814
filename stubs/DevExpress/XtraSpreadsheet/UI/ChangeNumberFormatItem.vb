' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.ChangeNumberFormatItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class ChangeNumberFormatItem
        Inherits DevExpress.XtraBars.BarItem

        Public Property Edit As Object
        Public Property EditValue As Object
        Public Property EditWidth As Integer
    End Class
End Namespace
