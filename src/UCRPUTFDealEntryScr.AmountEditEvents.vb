' These handlers keep a deal entry form's amount fields consistent. Picking a stock, agent or fund
' code refreshes dependent lookups and the order price. Leaving an amount control copies its value
' into a matching module-level field, and editing price, units or proceeds re-derives the linked
' figure. Control passes from the handlers into CalcCharges, CalcOthers or CalcProceedNUnits,
' which read shared fields such as dGrossProceed, dOrderUnit and the charge amounts, while the
' flag bCalc gates recalculation. Each handler routes exceptions through ExceptionPolicy with
' "PresentationPolicy" and rethrows only when the policy returns True.
Imports DevExpress.XtraEditors
Imports FendarenControls

Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shared by three lookup combos; sender is late-bound, so Name and EditValue resolve at
    ''' runtime and dispatch is on the upper-cased control name. With no selection or with bCalc
    ''' False the handler returns before any lookup or CalcCharges.
    ''' </summary>
    Private Sub cmb_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAgentCode.EditValueChanged, cmbFundCode.EditValueChanged, cmbStockCode.EditValueChanged
        Try
            If IsNothing(sender.editvalue) Then
                Exit Sub
            End If
            If Not bCalc Then
                Exit Sub
            End If

            Select Case UCase(sender.Name)
                Case "CMBSTOCKCODE"
                    sStockcode = sender.EditValue.ToString
                    ' Gross proceed is enabled for entry only in invest mode 0; value and field
                    ' are both zeroed so a gross amount from the previous stock is not carried
                    ' over.
                    If RGInvestMode.SelectedIndex = 0 Then
                        calcGrossProceed.Enabled = True
                    End If
                    calcGrossProceed.Value = 0
                    dGrossProceed = 0
                    GetActiveCampaignCode()
                    SetSettDate()
                    GetFundCompanyID()
                    If cmbStockCode.EditValue <> "" Then
                        Dim dtPrice As New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
                        ' Closing price for the value date and the new stock; when no row comes
                        ' back the price becomes 0, which leads CalcProceedNUnits to zero units or
                        ' gross.
                        dtPrice = FendarenServiceRef.FendarenServices.SDFRateRefService.GetPriceCloseByDateCodeSource(CDate(dtpValueDate.EditValue), sStockcode, 1)
                        If dtPrice.Rows.Count > 0 Then
                            ' Setting EditValue raises calcEdit_EditValueChanged for
                            ' calcOrderPrice, which has no case there and goes straight to
                            ' CalcProceedNUnits.
                            calcOrderPrice.EditValue = dtPrice(0).Price
                        Else
                            calcOrderPrice.EditValue = 0
                        End If
                    End If
                Case "CMBAGENTCODE"
                    sAgentcode = sender.EditValue.ToString
                    ' The redemption check needs transaction index 1 and the other two codes
                    ' already chosen.
                    If cmbTrnCode.SelectedIndex = 1 And sStockcode <> "" And sFundCode <> "" Then
                        CheckRedemptionUnis()
                    End If
                    GetActiveCampaignCode()
                    SetSettDate()
                Case "CMBFUNDCODE"
                    sFundCode = sender.EditValue.ToString
                    ' Name and prefix mapping both come from the same fund table, keyed by the
                    ' selected fund code.
                    sFundName = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", sFundCode, "")
                    sOriFundCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundPrefixMap", "aaAAAFundSdf", "qFundCode", sFundCode, "")
                    sFundCode = cmbFundCode.EditValue.ToString
                    If cmbTrnCode.SelectedIndex = 1 And sFundCode <> "" And sAgentcode <> "" Then
                        CheckRedemptionUnis()
                    End If
                    SetAgentCode()
                    SetBankAccNo()
                    GetEPFTrnCode()
                    ' The check is run a second time after SetAgentCode, SetBankAccNo and
                    ' GetEPFTrnCode, so it also sees the state those calls leave behind.
                    If cmbTrnCode.SelectedIndex = 1 And sFundCode <> "" And sAgentcode <> "" Then
                        CheckRedemptionUnis()
                    End If
                    GetActiveCampaignCode()
            End Select
            ' Reached for any of the three combos once the guards pass.
            CalcCharges(False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' On leaving an amount control its value is committed to the matching field, then CalcOthers
    ''' recomputes from the fields.
    ''' </summary>
    Private Sub calcEdit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calcBaseCommAmt.LostFocus, calcBankCharges.LostFocus, calcUpfRebate.LostFocus, calcCommAdj.LostFocus, calcCpgCommAmt.LostFocus, calcCpgUpfrontAmt.LostFocus, calcOrderPrice.LostFocus, CalcUpfrontGSTAmt.LostFocus, calcOrderUnits.LostFocus, calcGrossProceed.LostFocus
        Try
            Dim iRound As Integer
            Select Case UCase(sender.Name)
                Case "CALCORDERUNITS"
                    If cmbFundCode.Text = "" Then
                        ' Units use 2 decimals when no fund is chosen, otherwise the fund's
                        ' digits; AwayFromZero means 10.125 at 2 digits becomes 10.13.
                        dOrderUnit = Math.Round(sender.value, 2, MidpointRounding.AwayFromZero)
                    Else
                        iRound = FendarenServiceRef.FendarenServices.RadarUTFService.GetUnitRounding(cmbFundCode.Text)
                        dOrderUnit = Math.Round(sender.value, iRound, MidpointRounding.AwayFromZero)
                    End If
                    ' CheckUnitNValueRedeem runs only for a nonzero entry, with "UNIT" for units
                    ' and "VALUE" for gross proceed.
                    If dOrderUnit <> 0 Then
                        CheckUnitNValueRedeem("UNIT", True)
                    End If
                Case "CALCGROSSPROCEED"
                    dGrossProceed = sender.value
                    If dGrossProceed <> 0 Then
                        CheckUnitNValueRedeem("VALUE", True)
                    End If
                    ' sFundCode is refreshed from the combo, empty when nothing is selected.
                    If cmbFundCode.EditValue = Nothing Then
                        sFundCode = ""
                    Else
                        sFundCode = cmbFundCode.EditValue.ToString
                    End If
                Case "CALCORDERPRICE"
                    dOrderPrice = sender.value
                Case "CALCUPFCHARGEAMT"
                    dUpFrontAmount = sender.value
                Case "CALCCPGUPFRONTAMT"
                    dCpgUpFrontAmt = sender.value
                Case "CALCBASECOMMAMT"
                    dCommAmount = sender.value
                Case "CALCCPGCOMMAMT"
                    dCpgCommAmt = sender.VALUE
                Case "CALCCOMMADJ"
                    dCommAdj = sender.value
                Case "CALCUPFREBATE"
                    dUpfrontRebate = sender.value
                Case "CALCBANKCHARGES"
                    dBankCharges = sender.value
                Case "CALCUPFRONTGSTAMT"
                    dUpfrontGST = sender.value
            End Select
            CalcOthers()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Forces the sign of gross proceed and units from the transaction index: index 0 keeps the
    ''' magnitude positive, index 1 negative, so 500 entered under index 1 becomes -500. Other
    ''' indexes leave the value as typed.
    ''' </summary>
    Private Sub calcEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calcOrderPrice.EditValueChanged, calcOrderUnits.EditValueChanged, calcGrossProceed.EditValueChanged
        Try
            Select Case UCase(sender.Name)
                Case "CALCGROSSPROCEED"
                    Select Case cmbTrnCode.SelectedIndex
                        Case 0
                            calcGrossProceed.Value = Math.Abs(sender.value)
                            dGrossProceed = Convert.ToDouble(calcGrossProceed.Value)
                        Case 1
                            calcGrossProceed.Value = -Math.Abs(sender.value)
                            dGrossProceed = Convert.ToDouble(calcGrossProceed.Value)
                    End Select
                Case "CALCORDERUNITS"
                    Dim iRound As Integer
                    If cmbFundCode.Text = "" Then
                        iRound = 2
                    Else
                        iRound = FendarenServiceRef.FendarenServices.RadarUTFService.GetUnitRounding(cmbFundCode.Text)
                    End If
                    Select Case cmbTrnCode.SelectedIndex
                        Case 0
                            ' With fund rounding 4, 12.34567 becomes 12.3457 here, or -12.3457
                            ' under index 1.
                            calcOrderUnits.Value = Math.Round(Math.Abs(sender.value), iRound, MidpointRounding.AwayFromZero)
                            dOrderUnit = Convert.ToDouble(Math.Round(calcOrderUnits.Value, iRound, MidpointRounding.AwayFromZero))
                        Case 1
                            calcOrderUnits.Value = Math.Round(-Math.Abs(sender.value), iRound, MidpointRounding.AwayFromZero)
                            dOrderUnit = Convert.ToDouble(Math.Round(calcOrderUnits.Value, iRound, MidpointRounding.AwayFromZero))
                    End Select
            End Select
            ' Runs for all three controls, including order price, which has no case above.
            CalcProceedNUnits()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A changed net proceed re-derives units or gross the same way a price or unit change does.
    ''' </summary>
    Private Sub calcNetProceed_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calcNetProceed.EditValueChanged
        Try
            CalcProceedNUnits()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Invest mode 0 derives units from net proceed and price; otherwise net comes from units and
    ''' price, and gross adds the charges under transaction index 0 or subtracts them under index 1.
    ''' Example: units 100, price 1.2345 gives net 123.45; with upfront 5 and GST 0.30 under index
    ''' 0, gross is 128.75.
    ''' </summary>
    Private Sub CalcProceedNUnits()
        Try
            Dim iRound As Integer
            If cmbFundCode.Text = "" Then
                iRound = 2
            Else
                iRound = FendarenServiceRef.FendarenServices.RadarUTFService.GetUnitRounding(cmbFundCode.Text)
            End If

            ' A zero price is handled apart so units are never divided by zero; with bCalc False
            ' neither branch runs and nothing changes.
            If calcOrderPrice.Value <> 0 And bCalc Then
                If RGInvestMode.SelectedIndex = 0 Then
                    ' Example: net 1000 at price 0.8 gives 1250 units, rounded to the fund's
                    ' digits.
                    calcOrderUnits.Value = Math.Round(calcNetProceed.Value / calcOrderPrice.Value, iRound, MidpointRounding.AwayFromZero)
                Else
                    ' Net is always kept to 2 decimals whatever the unit rounding.
                    calcNetProceed.Value = Math.Round(calcOrderUnits.Value * calcOrderPrice.Value, 2, MidpointRounding.AwayFromZero)
                    If cmbTrnCode.SelectedIndex = 0 Then
                        calcGrossProceed.Value = Convert.ToDouble(calcNetProceed.Value) + dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate + dBankCharges + dUpfrontGST
                    Else
                        calcGrossProceed.Value = Convert.ToDouble(calcNetProceed.Value) - dUpFrontAmount - dCpgUpFrontAmt - dUpfrontRebate - dBankCharges - dUpfrontGST
                    End If
                End If
            ElseIf calcOrderPrice.Value = 0 And bCalc Then
                If RGInvestMode.SelectedIndex = 0 Then
                    calcOrderUnits.Value = 0
                Else
                    calcGrossProceed.Value = 0
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Switching the transaction index resets the form for that mode: index 0 clears remarks and
    ''' check totals, forces invest mode 0, sets investment wording and disables full redeem, while
    ''' index 1 forces invest mode 1, sets redemption wording and enables full redeem unchecked.
    ''' GetEPFTrnCode, SetSettDate and ResetCalcEditControl then run in that order for any index.
    ''' </summary>
    Private Sub cmbTrnCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTrnCode.SelectedIndexChanged
        Try
            If sender.selectedindex = 0 Then
                ListRemarks.Items.Clear()
                dCheckTotalUnit = 0
                dCheckTotalValue = 0
                RGInvestMode.SelectedIndex = 0
                lblInvestMode.Text = "Invest By"
                lblUpfrontChargeAmt.Text = "Upfront Charge Amount"
                lblUpfChargeRate.Text = "Upfront Charge Rate"
                lblUpfrontRebate.Text = "Upfront Adjustment"
                LblTotalUpfront.Text = "Total Upfront Charge"
                LblUpfrontGST.Text = "Upfront GST"
                chkFullRedeem.Checked = False
                chkFullRedeem.Enabled = False
            ElseIf sender.selectedindex = 1 Then
                ' The redemption check runs only once stock, fund and agent are all chosen.
                If sStockcode <> "" And sFundCode <> "" And sAgentcode <> "" Then
                    CheckRedemptionUnis()
                End If
                RGInvestMode.SelectedIndex = 1
                lblInvestMode.Text = "Redeem By"
                lblUpfrontChargeAmt.Text = "Redemption Fee"
                lblUpfChargeRate.Text = "Redemption Rate"
                lblUpfrontRebate.Text = "Redemption Fee Adj."
                LblTotalUpfront.Text = "Total Redemption Fee"
                LblUpfrontGST.Text = "Redemption Fee GST"
                ' Gross proceed is locked here; in this file it is enabled again only by a stock
                ' change while invest mode is 0.
                calcGrossProceed.Enabled = False
                chkFullRedeem.Checked = False
                chkFullRedeem.Enabled = True
            End If
            GetEPFTrnCode()
            SetSettDate()
            ResetCalcEditControl()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
