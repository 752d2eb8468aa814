' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UserDesigner.DesignerLoadedEventHandler.
Namespace DevExpress.XtraReports.UserDesigner
    Public Delegate Sub DesignerLoadedEventHandler(sender As Object, e As DesignerLoadedEventArgs)
End Namespace
