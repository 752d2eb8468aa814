' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.NumericalCountInfoStaticItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class NumericalCountInfoStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
    End Class
End Namespace
