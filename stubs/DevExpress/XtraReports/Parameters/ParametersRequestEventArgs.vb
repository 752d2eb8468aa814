' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.Parameters.ParametersRequestEventArgs.
Namespace DevExpress.XtraReports.Parameters
    Public Class ParametersRequestEventArgs
        Inherits EventArgs
    End Class
End Namespace
