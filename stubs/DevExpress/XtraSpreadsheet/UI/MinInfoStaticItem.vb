' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.MinInfoStaticItem.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class MinInfoStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem

        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
    End Class
End Namespace
