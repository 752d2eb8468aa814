' Runs generation on a button click when validation passes, disabling the button first and
' re-enabling it only if an exception occurs.
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports FendarenControls
Imports DevExpress.XtraEditors

Partial Public Class UcRPAd_HocGeneration
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Code to be used  in other parts of form"

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click

        Try
            If ValidateControl() Then

                Me.btnGenerate.Enabled = False
                generate()

            End If
        Catch ex As Exception
            Me.btnGenerate.Enabled = True


            ' Rethrows only when the policy's handler returns True, and a bare Throw keeps the
            ' original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

#End Region

End Class
