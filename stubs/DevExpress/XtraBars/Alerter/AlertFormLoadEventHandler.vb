' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertFormLoadEventHandler.
Namespace DevExpress.XtraBars.Alerter
    Public Delegate Sub AlertFormLoadEventHandler(sender As Object, e As AlertFormLoadEventArgs)
End Namespace
