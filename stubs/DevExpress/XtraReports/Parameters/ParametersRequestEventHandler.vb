' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.Parameters.ParametersRequestEventHandler.
Namespace DevExpress.XtraReports.Parameters
    Public Delegate Sub ParametersRequestEventHandler(sender As Object, e As ParametersRequestEventArgs)
End Namespace
