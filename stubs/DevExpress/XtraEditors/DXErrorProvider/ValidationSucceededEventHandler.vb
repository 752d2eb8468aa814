' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ValidationSucceededEventHandler (handler of ValidationSucceeded).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Delegate Sub ValidationSucceededEventHandler(sender As Object, e As ValidationSucceededEventArgs)
End Namespace
