' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UserDesigner.DesignerLoadedEventArgs.
Namespace DevExpress.XtraReports.UserDesigner
    Public Class DesignerLoadedEventArgs
        Inherits EventArgs

        Public Sub New(host As System.ComponentModel.Design.IDesignerHost)
            DesignerHost = host
        End Sub

        Public ReadOnly Property DesignerHost As System.ComponentModel.Design.IDesignerHost
    End Class
End Namespace
