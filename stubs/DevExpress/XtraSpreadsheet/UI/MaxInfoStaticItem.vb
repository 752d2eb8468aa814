' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.MaxInfoStaticItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class MaxInfoStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
    End Class
End Namespace
