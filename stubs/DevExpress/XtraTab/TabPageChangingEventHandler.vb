' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabPageChangingEventHandler.
Namespace DevExpress.XtraTab
    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)
End Namespace
