' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.ItemClickEventHandler.
Namespace DevExpress.XtraBars
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)
End Namespace
