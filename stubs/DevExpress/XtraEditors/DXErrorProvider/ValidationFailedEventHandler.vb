' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ValidationFailedEventHandler (handler of ValidationFailed).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Delegate Sub ValidationFailedEventHandler(sender As Object, e As ValidationFailedEventArgs)
End Namespace
