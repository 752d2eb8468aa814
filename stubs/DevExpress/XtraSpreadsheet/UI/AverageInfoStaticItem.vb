' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.AverageInfoStaticItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class AverageInfoStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
    End Class
End Namespace
