' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ChangingEventHandler (handler of EditValueChanging).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)
End Namespace
