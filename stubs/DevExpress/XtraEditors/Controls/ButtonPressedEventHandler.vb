' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ButtonPressedEventHandler (handler of ButtonPressed and ButtonClick).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
End Namespace
