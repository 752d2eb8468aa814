' Lets the order-entry control turn the current form into a pending row of the order grid and keep
' derived values current as the fund, agent and account selections change. The add handler applies
' its checks in order: the validators, a nonzero amount or units check, then the checks for the
' transaction type at index 1, then a compliance prompt and the charge code test. Only then does
' it copy the fields into a new grid row, reset the form and recompute the cheque totals. The
' selection handler keeps sFundCode, sAgentcode, sAccountcode, sAccountName and sOriAccCode
' current, and redemption checks and new grid rows read them later. Errors go to ExceptionPolicy
' under "PresentationPolicy" and are rethrown only when that call returns True.
Imports System.Transactions
Imports FendarenServiceRef

Partial Public Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ' The index of RGInvestMode's items ("Amount", "Units"): invest by value is the first.
    Private Enum InvestModeEnum
        Value = 0
    End Enum

    ''' <summary>
    ''' Code after the outer If runs only once a row has been added, because every failing path
    ''' before it either exits or throws into the Catch.
    ''' </summary>
    Private Sub btnAddToGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToGrid.Click
        Try
            ' VB's And does not short-circuit, so both Validate calls run even when the first one
            ' fails.
            If DxValidateOrder.Validate And DxValidateTranType.Validate Then
                ' A full redemption may have zero amount and zero units. Otherwise focus goes to
                ' the field that the current invest mode uses, and then the message is shown.
                If calcProceed.Value = 0 And calcOrderUnits.Value = 0 And chkFullRedeem.Checked = False Then
                    If RGInvestMode.SelectedIndex = InvestModeEnum.Value Then
                        calcProceed.Focus()
                    Else
                        calcOrderUnits.Focus()
                    End If
                    MessageBox.Show("Both order amount and order units cannot be zero!", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' bCalc is cleared before these checks, so cmb_EditValueChanged returns at once
                ' for any edit value change raised while bCalc stays False.
                If cmbTrnCode.SelectedIndex = 1 Then
                    bCalc = False
                    CheckRedemptionUnis()

                    ' bReturn starts as False, and the add goes on only if it reads True after the
                    ' check. No message is shown here when it stops.
                    Dim bReturn As Boolean
                    If RGInvestMode.SelectedIndex = InvestModeEnum.Value Then
                        CheckUnitNValueRedeem("VALUE", bReturn)
                    Else
                        CheckUnitNValueRedeem("UNIT", bReturn)
                    End If
                    If bReturn = False Then
                        Exit Sub
                    End If
                End If

                ' A non-empty sBreachID only asks the user to confirm. The same value is then
                ' stored in gccBreachID, so the breach stays with the order row.
                If sBreachID <> "" Then
                    If MessageBox.Show("Minimum Requirement Check failed! Would like to continue Add the Order to Grid?", "Compliance Check", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                ' A blank charge code throws, which sends the error through the exception policy
                ' instead of adding a row.
                If txtChargeCode.Text <> "" Then
                    With gvOrderList
                        Dim iRound As Integer
                        ' Both unit columns are rounded to the fund's unit precision, with halves
                        ' rounded away from zero. For example, with iRound 0, 2.5 units are stored
                        ' as 3.
                        iRound = FendarenServices.RadarUTFService.GetUnitRounding(cmbFundCode.EditValue)
                        ' AddNewRow makes the new row the focused row, so each
                        ' SetFocusedRowCellValue below writes into it. UpdateCurrentRow after the
                        ' block commits it.
                        .AddNewRow()
                        .SetFocusedRowCellValue(gccDelete, "Delete")
                        .SetFocusedRowCellValue(gccAccountCode, cmbAccountCode.EditValue)
                        .SetFocusedRowCellValue(gccFundCode, cmbFundCode.EditValue)
                        .SetFocusedRowCellValue(gccTrnCode, GetComboValue(cmbTrnCode))

                        .SetFocusedRowCellValue(gccOrderUnits, Math.Round(calcOrderUnits.Value, iRound, MidpointRounding.AwayFromZero))
                        .SetFocusedRowCellValue(gccOrderUnit2, Math.Round(calcOrderUnits.Value, iRound, MidpointRounding.AwayFromZero))

                        .SetFocusedRowCellValue(gccOrderPrice, calcOrderPrice.Value)
                        ' For "UP" the net proceed is the gross proceed; for any other code it is
                        ' the net invest amount. Like the other money columns below, it takes the
                        ' sign of iProceedSign, so with -1 a proceed of 1000 is stored as -1000.
                        .SetFocusedRowCellValue(gccNetProceed, IIf(GetComboValue(cmbTrnCode) = "UP", calcProceed.Value, calcNetInvAmt.Value) * iProceedSign)
                        .SetFocusedRowCellValue(gccTradeDate, dtpTradeDate.EditValue)
                        .SetFocusedRowCellValue(gccValueDate, dtpValueDate.EditValue)
                        .SetFocusedRowCellValue(gccAgentCode, cmbAgentCode.EditValue)
                        .SetFocusedRowCellValue(gccUPFrChargeAmt, calcUpfChargeAmt.Value)
                        .SetFocusedRowCellValue(gccCpgUpfrontAmt, calcCpgUpfrontAmt.Value)
                        .SetFocusedRowCellValue(gccBaseCommAmt, calcBaseCommAmt.Value)
                        .SetFocusedRowCellValue(gccCpgCommAmt, calcCpgCommAmt.Value)
                        .SetFocusedRowCellValue(gccBankCharges, calcBankCharges.Value)
                        .SetFocusedRowCellValue(gccUpfrontRebate, calcUpfRebate.Value)
                        .SetFocusedRowCellValue(gccNetInvAmt, calcNetInvAmt.Value * iProceedSign)
                        .SetFocusedRowCellValue(gccGrossProceed, calcProceed.Value * iProceedSign)
                        .SetFocusedRowCellValue(gccOrderProceed2, calcProceed.Value * iProceedSign)
                        .SetFocusedRowCellValue(gccTranCost, calcProceed.Value * iProceedSign)
                        .SetFocusedRowCellValue(gccCampaignCode, cmbCampaignCode.EditValue)
                        ' Totals are plain sums of the components, for example an upfront charge
                        ' of 30, a campaign upfront of 5 and a rebate of 2 give 37. Commission
                        ' adds base, campaign and adjustment in the same way.
                        .SetFocusedRowCellValue(gccTotUPFrCharge, calcUpfChargeAmt.Value + calcCpgUpfrontAmt.Value + calcUpfRebate.Value)
                        .SetFocusedRowCellValue(gccTotCommAmt, calcBaseCommAmt.Value + calcCpgCommAmt.Value + calcCommAdj.Value)
                        .SetFocusedRowCellValue(gccCPCode, cmbCPCode.EditValue)
                        Dim sFundName As String = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", cmbFundCode.EditValue, "")
                        .SetFocusedRowCellValue(gccFundName, sFundName)
                        .SetFocusedRowCellValue(gccOrderID, txtOrderID.Text)
                        .SetFocusedRowCellValue(gccqUTFOrderID, txtOrderID.Text)
                        .SetFocusedRowCellValue(gccSwitchFee, 0)
                        .SetFocusedRowCellValue(gccTransferFee, 0)

                        .SetFocusedRowCellValue(gccSettleMethod, cmbSettleMethod.EditValue)
                        .SetFocusedRowCellValue(gccPRSContributeType, cmbPRSContributeType.EditValue)
                        .SetFocusedRowCellValue(gccExpSettleDate, dtpExpSettleDate.EditValue)
                        .SetFocusedRowCellValue(gccActSettleDate, dtpActualSettle.EditValue)
                        .SetFocusedRowCellValue(gccUPFrCharRate, calcUpfChargeRate.Value)
                        ' The last character of the trimmed rate text is dropped and the rest is
                        ' read as a percentage, so "1.5%" becomes 0.015. Empty text gives a length
                        ' of -1, Strings.Left throws, and the Catch handles it.
                        .SetFocusedRowCellValue(gccBaseCommRate, CDbl(Strings.Left(Trim(txtBaseCommRate.Text), Len(Trim(txtBaseCommRate.Text)) - 1)) / 100)
                        .SetFocusedRowCellValue(gccCommAdj, calcCommAdj.Value)
                        .SetFocusedRowCellValue(gccChargeCode, txtChargeCode.Text)
                        .SetFocusedRowCellValue(gccUpfrontGST, CalcUpfrontGSTAmt.Value)
                        ' A blank cheque number is stored as "N/A", the same placeholder used for
                        ' a blank bank account below.
                        If txtChequeNo.Text = "" Then
                            .SetFocusedRowCellValue(gccSettleReconKey, "N/A")
                        Else
                            .SetFocusedRowCellValue(gccSettleReconKey, txtChequeNo.Text)
                        End If
                        ' An order ID of "NEW" marks the row "N" for a new order; any other ID
                        ' marks it "E".
                        If txtOrderID.Text = "NEW" Then
                            .SetFocusedRowCellValue(gccRemark, "N")
                        Else
                            .SetFocusedRowCellValue(gccRemark, "E")
                        End If
                        .SetFocusedRowCellValue(gccReferenceNo, txtReferenceId.Text)
                        .SetFocusedRowCellValue(gccReleaseControl, txtReleaseControl.Text)
                        .SetFocusedRowCellValue(gccEPFTransactionCode, txtEPFTransactionCode.Text)
                        .SetFocusedRowCellValue(gccBankAccNo, IIf(cmbBankAccNo.EditValue = "", "N/A", cmbBankAccNo.EditValue))
                        .SetFocusedRowCellValue(gccBreachID, sBreachID)
                        .SetFocusedRowCellValue(gccRemarks, mmRemarks.Text)
                        .SetFocusedRowCellValue(gccStatus, "N")
                        .SetFocusedRowCellValue(gccStatusDesc, "Pending")
                        .SetFocusedRowCellValue(gccTrnDesc, cmbTrnCode.Text)
                        .SetFocusedRowCellValue(gccOriAccCode, sOriAccCode)
                        .SetFocusedRowCellValue(gccAccName, sAccountName)
                        .SetFocusedRowCellValue(gccFullRedeem, chkFullRedeem.CheckState)
                    End With
                    ' Initialise resets the form. The order ID is then set back to "NEW" so the
                    ' next added row is marked as new.
                    Initialise()
                    txtOrderID.Text = "NEW"
                Else
                    Throw New Exception("Charge Code Not Found!")
                End If

            Else
                cmbFundCode.Focus()
                Throw New Exception("Validation Error!")
            End If
            ' txtChequeNo is read after Initialise, so the totals follow whatever that field holds
            ' after the reset. A blank or "N/A" value zeroes both totals; any other value has
            ' GetAmountByChequeNo fill dUnit and dAmount.
            gvOrderList.UpdateCurrentRow()
            Dim dUnit As Double
            Dim dAmount As Double
            If txtChequeNo.Text = "" Or txtChequeNo.Text = "N/A" Then
                calcETotalAmount.Value = 0
                calcETotalUnits.Value = 0
                txtEChequeNo.Text = ""
            Else
                GetAmountByChequeNo(txtChequeNo.Text, dUnit, dAmount)
                calcETotalAmount.Value = dAmount
                calcETotalUnits.Value = dUnit
            End If
            gvOrderList.BestFitColumns()
            ' Saving becomes possible only after at least one row has been added this way.
            btnSave.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the three combos and picks a branch by the sender's upper-cased name
    ''' through late binding. A null edit value, or bCalc being False, skips everything, including
    ''' the final CalcCharges.
    ''' </summary>
    Private Sub cmb_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFundCode.EditValueChanged, cmbAgentCode.EditValueChanged, cmbAccountCode.EditValueChanged
        Try
            If IsNothing(sender.editvalue) Then
                Exit Sub
            End If
            If bCalc = False Then
                Exit Sub
            End If
            Select Case UCase(sender.Name)
                Case "CMBFUNDCODE"
                    ' A fund change enables proceed entry only in value mode. It also zeroes both
                    ' the proceed control and dProceed, so an amount entered for the previous fund
                    ' is not reused.
                    sFundCode = sender.EditValue.ToString
                    If RGInvestMode.SelectedIndex = InvestModeEnum.Value Then
                        calcProceed.Enabled = True
                    End If
                    calcProceed.Value = 0
                    dProceed = 0
                    ' Redemption units are checked only once the other two selections are set; the
                    ' agent and account branches apply the same rule.
                    If cmbTrnCode.SelectedIndex = 1 And sAccountcode <> "" And sAgentcode <> "" Then
                        CheckRedemptionUnis()
                    End If
                    ComplianceCheck()
                    GetActiveCampaignCode()
                    SetSettDate()
                    ' The CP code combo is filled from a lookup keyed on the newly chosen fund.
                    cmbCPCode.SetMyValue(FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", cmbFundCode.EditValue, ""))
                Case "CMBAGENTCODE"
                    sAgentcode = sender.EditValue.ToString
                    If cmbTrnCode.SelectedIndex = 1 And sFundCode <> "" And sAccountcode <> "" Then
                        CheckRedemptionUnis()
                    End If
                    GetActiveCampaignCode()
                    SetSettDate()
                Case "CMBACCOUNTCODE"
                    ' The account name and its prefix mapping are looked up here and later written
                    ' into each grid row. Convert.ToString turns an empty fund combo into "", so
                    ' the index-1 test below sees the current fund.
                    sAccountcode = sender.EditValue.ToString
                    sAccountName = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", sAccountcode, "")
                    sOriAccCode = FendarenServices.UtilityService.GetDesc("FundPrefixMap", "aaAAAFundSdf", "qFundCode", sAccountcode, "")
                    sFundCode = Convert.ToString(cmbFundCode.EditValue)
                    ComplianceCheck()
                    SetAgentCode()
                    SetBankAccNo()
                    GetEPFTrnCode()
                    If cmbTrnCode.SelectedIndex = 1 And sFundCode <> "" And sAgentcode <> "" Then
                        CheckRedemptionUnis()
                    End If
                    GetActiveCampaignCode()
            End Select
            ' Charges are recomputed after every handled change, whichever branch ran.
            CalcCharges(False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the redemption check only when all three selections are set, then always recomputes
    ''' charges and compliance.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            If cmbTrnCode.SelectedIndex = 1 And sAccountcode <> "" And sAgentcode <> "" And sFundCode <> "" Then
                CheckRedemptionUnis()
            End If
            ' just added because the upfront and initial commission missing
            CalcCharges(False)
            ComplianceCheck()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
