' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.FocusedNodeChangedEventHandler.
Namespace DevExpress.XtraTreeList
    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)
End Namespace
