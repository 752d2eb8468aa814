' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.NodeEventHandler.
Namespace DevExpress.XtraTreeList
    Public Delegate Sub NodeEventHandler(sender As Object, e As NodeEventArgs)
End Namespace
