' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.SumInfoStaticItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class SumInfoStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
    End Class
End Namespace
