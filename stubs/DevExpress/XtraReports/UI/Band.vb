' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.Band.
Namespace DevExpress.XtraReports.UI
    Public Class Band
        Inherits XRControl

        Public Property Height As Single
    End Class
End Namespace
