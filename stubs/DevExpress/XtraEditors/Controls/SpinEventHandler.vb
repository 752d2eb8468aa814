' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.SpinEventHandler (handler of Spin).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub SpinEventHandler(sender As Object, e As SpinEventArgs)
End Namespace
