' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventHandler.
Namespace DevExpress.Utils
    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)
End Namespace
