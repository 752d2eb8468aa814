' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.DetailBand.
Namespace DevExpress.XtraReports.UI
    Public Class DetailBand
        Inherits Band
    End Class
End Namespace
