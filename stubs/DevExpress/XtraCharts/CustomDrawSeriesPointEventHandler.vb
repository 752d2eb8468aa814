' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.CustomDrawSeriesPointEventHandler.
Namespace DevExpress.XtraCharts
    Public Delegate Sub CustomDrawSeriesPointEventHandler(sender As Object, e As CustomDrawSeriesPointEventArgs)
End Namespace
