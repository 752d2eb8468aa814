' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventHandler (handler of ValidatingEditor).
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)
End Namespace
