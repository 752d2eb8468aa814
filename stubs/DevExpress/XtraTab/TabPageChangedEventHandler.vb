' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabPageChangedEventHandler.
Namespace DevExpress.XtraTab
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)
End Namespace
