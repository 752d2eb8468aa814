' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Alerter.AlertButton.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertButton
        Public Property Down As Boolean

        Public Sub SetDown(down As Boolean)
            Me.Down = down
        End Sub
    End Class
End Namespace
