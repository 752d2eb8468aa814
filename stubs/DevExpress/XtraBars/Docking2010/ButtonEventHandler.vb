' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.ButtonEventHandler.
Namespace DevExpress.XtraBars.Docking2010
    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)
End Namespace
