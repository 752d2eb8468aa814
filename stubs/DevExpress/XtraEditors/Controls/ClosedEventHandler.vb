' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ClosedEventHandler (handler of Closed).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub ClosedEventHandler(sender As Object, e As ClosedEventArgs)
End Namespace
