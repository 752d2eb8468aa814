' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.InvalidValueExceptionEventHandler (handler of InvalidValue).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub InvalidValueExceptionEventHandler(sender As Object, e As InvalidValueExceptionEventArgs)
End Namespace
