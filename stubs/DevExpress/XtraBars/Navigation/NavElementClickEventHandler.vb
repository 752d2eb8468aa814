' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.NavElementClickEventHandler.
Namespace DevExpress.XtraBars.Navigation
    Public Delegate Sub NavElementClickEventHandler(sender As Object, e As NavElementEventArgs)
End Namespace
