' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.PageHeaderBand.
Namespace DevExpress.XtraReports.UI
    Public Class PageHeaderBand
        Inherits Band
    End Class
End Namespace
