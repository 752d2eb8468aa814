' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler (handler of ProcessNewValue).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub ProcessNewValueEventHandler(sender As Object, e As ProcessNewValueEventArgs)
End Namespace
