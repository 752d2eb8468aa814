' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.XRSubreport.
Namespace DevExpress.XtraReports.UI
    Public Class XRSubreport
        Inherits XRControl

        Public Property ReportSourceUrl As String
        Public Property ReportSource As XtraReport
    End Class
End Namespace
