' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.CloseUpEventHandler (handler of CloseUp).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)
End Namespace
