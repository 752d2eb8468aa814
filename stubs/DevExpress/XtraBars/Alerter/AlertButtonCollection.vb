' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertButtonCollection (the alert window's buttons).
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertButtonCollection
        Public ReadOnly Property PinButton As New AlertButton()
        Public ReadOnly Property CloseButton As New AlertButton()
    End Class
End Namespace
