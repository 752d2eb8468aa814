' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.CountInfoStaticItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class CountInfoStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
    End Class
End Namespace
