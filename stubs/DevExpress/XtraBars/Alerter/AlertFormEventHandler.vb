' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertFormEventHandler.
Namespace DevExpress.XtraBars.Alerter
    Public Delegate Sub AlertFormEventHandler(sender As Object, e As AlertFormEventArgs)
End Namespace
