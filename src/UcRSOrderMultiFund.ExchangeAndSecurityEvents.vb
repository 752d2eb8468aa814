' Reacts to the exchange and security dropdowns closing and to the favourite-broker button on a
' multi-fund order control. Closing the exchange list reloads the shared DTValidBroker table for
' the checked fund managers, fund groups or strategy, then clears the security. Closing the
' security list runs stock-code validation. The broker button copies five broker names from a
' dialog into grid column captions, then updates the grid columns and valid brokers. Every handler
' sends exceptions through the "PresentationPolicy" exception policy.
Imports FendarenServiceRef

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CmbExchange_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles CmbExchange.Closed
        Try
            ' With no exchange chosen, focus goes back to the combo and the broker table is left
            ' as it was.
            If CmbExchange.EditValue = Nothing Then
                CmbExchange.Focus()
            Else
                If Me.CmbTradingMode.Text = "By Fund Manager" Or Me.CmbTradingMode.Text = "By Fund Group" Then
                    Dim strMng As String
                    strMng = Me.ChkCmbMng.Text
                    ' In manager or group mode, the checked combo's whole display text is sent
                    ' with the "F" flag.
                    DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", strMng), "F", CmbExchange.Text)
                ElseIf Me.CmbTradingMode.Text = "By Strategy" Then
                    Dim strStrategy As String = ""
                    Dim item As Object
                    ' Only the first checked item becomes the strategy, so any later checked
                    ' strategies are ignored.
                    For Each item In ChkCmbMng.Properties.Items
                        If CType(item, DevExpress.XtraEditors.Controls.CheckedListBoxItem).CheckState = CheckState.Checked Then
                            strStrategy = CStr(CType(item, DevExpress.XtraEditors.Controls.CheckedListBoxItem).Value)
                            Exit For
                        End If
                    Next
                    ' With nothing checked, the literal text of two single quotes is sent instead
                    ' of an empty string.
                    If strStrategy = "" Then strStrategy = "''"

                    DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", strStrategy), "S", CmbExchange.Text)
                End If
                ' The security is cleared because it was picked under the previous exchange.
                CmbSec.EditValue = ""
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True, and is otherwise
            ' swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbSec_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles CmbSec.Closed
        Try
            ValidateStockCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRsBroker_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFavBroker.Click
        Try
            Dim frmRsBroker As New FormRadarStockBrokers
            frmRsBroker.ShowDialog()
            ' The captions are read once the dialog has closed, whatever result it returned.
            Me.GvColBroker1.Caption = frmRsBroker.Broker1
            Me.GvColBroker2.Caption = frmRsBroker.Broker2
            Me.GvColBroker3.Caption = frmRsBroker.Broker3
            Me.GvColBroker4.Caption = frmRsBroker.Broker4
            Me.GvColBroker5.Caption = frmRsBroker.Broker5
            ' Unused broker columns are hidden before the valid brokers are refreshed.
            HideUnUseBrokerColumn()
            RefreshValidBroker()
            frmRsBroker.Dispose()
            frmRsBroker = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
