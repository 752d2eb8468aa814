' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ItemCheckEventHandler (handler of ItemCheck).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub ItemCheckEventHandler(sender As Object, e As ItemCheckEventArgs)
End Namespace
