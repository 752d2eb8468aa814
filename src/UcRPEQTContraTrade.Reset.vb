' Resets the control by calling Initial when the reset button is clicked, passing any failure to
' the presentation exception policy.
Partial Public Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        Try
            Initial()
        Catch ex As Exception
            ' The policy returning True means the exception is rethrown unchanged; otherwise it is
            ' absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
