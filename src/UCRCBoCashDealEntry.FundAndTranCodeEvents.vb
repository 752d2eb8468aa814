' Reacts to edits on the cash deal entry control and supplies validation and wait-form helpers.
' Choosing a fund loads its accrued valuation method and business-date defaults for the trade,
' maturity and accounting dates. Choosing a transaction code changes labels and enables, disables
' or hides fields for that deal kind. Amount and interest editors round or recompute the interest
' received field. Most handlers pass errors to the "PresentationPolicy" exception policy and
' rethrow only when it returns True.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports FendarenCommonLib.Algorithm
Imports FendarenCommonLib.DatabaseAdapter.SQLAdapter
Imports FendarenCommonLib
Imports System

Partial Public Class UCRCBoCashDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Callback signature carrying a date, fund code, stock code, transaction ID, status text and
    ''' an integer value.
    ''' </summary>
    Public Delegate Sub SetUpdateRollProgress(v_dtDate As Date, v_sFundCode As String, v_sStockCode As String, v_sTranID As String, v_sStatus As String, v_iValue As Integer)

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try

            If Me.cmbFundCode.Text <> "" Then

                ' The service's valuation method becomes the combo index directly, so the combo
                ' items must be in the same order as the returned values. Setting SelectedIndex
                ' also raises cmbCshAccruedValuation_SelectedIndexChanged, which stores the same
                ' value back.
                iCshValuationMethod = FendarenServiceRef.FendarenServices.UtilityService.GetFundCshAccruedValuation(Me.cmbFundCode.Text)
                Me.cmbCshAccruedValuation.SelectedIndex = iCshValuationMethod

                Dim iCycle As Integer
                ' Funds that pass CheckExtFundMng take their cycle from the fund. Other funds take
                ' it from a stock code, and stay at cycle 0 if the money-market type, FI or
                ' settlement currency is blank.
                If FendarenServiceRef.FendarenServices.UtilityService.CheckExtFundMng(Me.cmbFundCode.Text) = True Then
                    iCycle = FendarenServiceRef.FendarenServices.UtilityService.GetFundCycle(Me.cmbFundCode.Text)
                Else
                    iCycle = 0
                    If Me.cmbMMType.Text <> "" And Me.CmbFI.Text <> "" And Me.cmbSettCur.Text <> "" Then
                        Me.sShortCP = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", Me.CmbFI.Text, "")
                        ' Only the money-market type is trimmed. For example, " FD ", "USD" and
                        ' short code "XYZ" give "FD*USD*XYZ".
                        Me.sStockCode = Trim(Me.cmbMMType.Text) + "*" + Me.cmbSettCur.Text + "*" + Me.sShortCP
                        iCycle = FendarenServiceRef.FendarenServices.UtilityService.GetStockCycle(Me.sStockCode)
                    End If
                End If

                ' The cycle selects the back-office business date. The next business date is one
                ' weekday after it and becomes the default maturity date.
                Me.dtBoBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(iCycle, 0)
                Me.dtNextBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(Me.dtBoBizDate, 1)

                Me.dtTradeDate.DateTime = Me.dtBoBizDate
                Me.dtMaturityDate.DateTime = Me.dtNextBizDate

                Me.dtAccDatePlace.DateTime = Me.dtBoBizDate
                Me.dtAccDateMature.DateTime = Me.dtNextBizDate
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub calcIntRate_EditValueChanged(sender As Object, e As EventArgs) Handles calcIntRate.EditValueChanged
        Try

            ' The rate itself is not used here; recalculation is left to
            ' MaturityInterestAutoSettleEventHandles.
            Call MaturityInterestAutoSettleEventHandles()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub RemoveControlError()
        ' Clears the dvpSave error for each control in objValidate so that a later Validate starts
        ' without old errors.
        For Each value As Object In objValidate
            dvpSave.RemoveControlError(value)
        Next
    End Sub

    Private Function ValidateControl() As Boolean
        Try
            ' The result starts as True and becomes False only when dvpSave.Validate fails. If the
            ' policy absorbs an exception, the True already assigned is returned.
            ValidateControl = True

            If dvpSave.Validate = True Then

            Else
                ValidateControl = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    Private Sub txtInterestReceived_EditValueChanged(sender As Object, e As EventArgs) Handles txtInterestReceived.EditValueChanged
        Try
            If cmbSettCur.Text <> "" Then
                ' Rounds the text to the precision of the settlement currency. This is skipped
                ' while no currency is chosen.
                txtInterestReceived.Text = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(txtInterestReceived.Text, cmbSettCur.Text)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbCshAccruedValuation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCshAccruedValuation.SelectedIndexChanged
        Me.iCshValuationMethod = Me.cmbCshAccruedValuation.SelectedIndex
    End Sub

    Private Sub CmdTranCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmdTranCode.SelectedIndexChanged
        ' Index 2 selects the BA layout: a discount rate, final amount, BA code and paid amount,
        ' with interest entry, auto-settle, omnibus and valuation disabled. Index 3 also forces
        ' the money-market type to "RDR". Every other index restores the default placement layout.
        If Me.CmdTranCode.SelectedIndex = 2 Then '// BA
            Me.txtInterestReceived.Enabled = False
            Me.chkAutoSettleMaturity.Enabled = False
            Me.lblPlacementAmount.Text = "Final Amount"
            Me.lblRate.Text = "Discount Rate"
            Me.lblInterestReceived.Text = "Profit Received"
            Me.lblBACode.Visible = True
            Me.teBACode.Visible = True
            Me.lblPaidAmount.Visible = True
            Me.tePaidAmount.Visible = True
            Me.txtOmnibus.Enabled = False
            Me.chkOmnibus.Enabled = False
            Me.cmbCshAccruedValuation.Enabled = False

        ElseIf Me.CmdTranCode.SelectedIndex = 3 Then '// RDR
            Me.txtInterestReceived.Enabled = True
            Me.chkAutoSettleMaturity.Enabled = True
            Me.lblPlacementAmount.Text = MYLanguage.Lbl_Amount
            Me.lblRate.Text = MYLanguage.Lbl_RateDisplay
            Me.lblInterestReceived.Text = "Paid Interest"
            Me.lblBACode.Visible = False
            Me.teBACode.Visible = False
            Me.lblPaidAmount.Visible = False
            Me.tePaidAmount.Visible = False
            Me.txtOmnibus.Enabled = True
            Me.chkOmnibus.Enabled = True
            Me.cmbCshAccruedValuation.Enabled = True

            Me.cmbMMType.SetMyValue("RDR")
        Else
            Me.txtInterestReceived.Enabled = True
            Me.chkAutoSettleMaturity.Enabled = True
            Me.lblPlacementAmount.Text = MYLanguage.Lbl_PlacementAmount
            Me.lblRate.Text = MYLanguage.Lbl_RateDisplay
            Me.lblInterestReceived.Text = MYLanguage.Lbl_InterestReceived
            Me.lblBACode.Visible = False
            Me.teBACode.Visible = False
            Me.lblPaidAmount.Visible = False
            Me.tePaidAmount.Visible = False

            Me.txtOmnibus.Enabled = True
            Me.chkOmnibus.Enabled = True
            Me.cmbCshAccruedValuation.Enabled = True
        End If
    End Sub

    Private Sub tePaidAmount_EditValueChanged(sender As Object, e As EventArgs) Handles tePaidAmount.EditValueChanged
        Try
            ' Profit equals amount minus paid amount. For example, 1,000,000 less 985,000 gives
            ' 15,000. A blank editor makes CDbl throw, which goes to the policy.
            Me.txtInterestReceived.Text = CDbl(Me.txtAmount.EditValue) - CDbl(Me.tePaidAmount.EditValue)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSellBA_Click(sender As Object, e As EventArgs) Handles btnSellBA.Click
        ' The BA listing opens modally, and nothing from it is read back here.
        Dim frm As New FormRPCashBAListing
        frm.Init()
        frm.ShowDialog()
    End Sub

    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption Then
                ' Any open splash form is closed before a new one is shown, so only one appears at
                ' a time.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended, so an empty description shows just that text
            ' with a leading space.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
