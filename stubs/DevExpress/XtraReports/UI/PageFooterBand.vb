' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.PageFooterBand.
Namespace DevExpress.XtraReports.UI
    Public Class PageFooterBand
        Inherits Band
    End Class
End Namespace
