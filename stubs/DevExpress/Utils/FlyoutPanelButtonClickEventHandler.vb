' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FlyoutPanelButtonClickEventHandler.
Namespace DevExpress.Utils
    Public Delegate Sub FlyoutPanelButtonClickEventHandler(sender As Object, e As FlyoutPanelButtonClickEventArgs)
End Namespace
