' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertFormEventArgs.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertFormEventArgs
        Inherits EventArgs

        Public Sub New(form As AlertForm)
            AlertForm = form
        End Sub

        Public ReadOnly Property AlertForm As AlertForm
    End Class
End Namespace
