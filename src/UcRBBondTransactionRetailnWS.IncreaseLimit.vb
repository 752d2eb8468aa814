' Opens a modal limit request form when the increase-limit button is clicked, pre-filled with the
' current user's ID and a description looked up for the stock code in cmbBndStock.
Imports FendarenServiceRef

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnIncreaseLimit_Click(sender As Object, e As EventArgs) Handles BtnIncreaseLimit.Click
        Try

            Dim f As New FormLimitAdditionalLimitRequest
            f.Set_Para(SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.GetDesc("ComplianceAssetClass",
                                                         "aaAAASecuritySdf",
                                                         "qStockCode",
                                                         Me.cmbBndStock.Text,
                                                         ""))
            f.ShowDialog()
        Catch ex As Exception
            ' When the PresentationPolicy handler returns True the original exception is rethrown;
            ' otherwise it ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub
End Class
