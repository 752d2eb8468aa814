' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.GetStateImageEventHandler.
Namespace DevExpress.XtraTreeList
    Public Delegate Sub GetStateImageEventHandler(sender As Object, e As GetStateImageEventArgs)
End Namespace
