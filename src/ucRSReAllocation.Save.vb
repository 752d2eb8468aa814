' Re-allocates a deal's executed quantity across funds and writes the result back to the order
' group's position transaction rows. BtnSave_Click runs a series of gates in order: an optional
' sell-below-average-cost prompt, a per-fund rule maximum check, a check that the grid quantities
' add up to the total unit done, and an optional daily threshold check. Any gate that fails exits
' before anything is written. On success it loads the group's order rows, overwrites the
' allocation fields from the grid row with the same fund code, reverses approval records for every
' row, saves the whole table in one call, optionally emails an alert and then calls Initial. The
' Enter key in the two text boxes runs the same handlers as leaving the field.
Imports DevExpress.Printing
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraDialogs.Design
Imports Ionic.Zip
Imports FendarenCommonLib
Imports FendarenControls.GlobalClass
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_ProjectDef
Imports FendarenServiceRef.RS_RadarStock.DsProEqtFo
Imports FendarenServiceRef.RS_System.DsSystem

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Event"
    ''' <summary>
    ''' Nothing is persisted until UpdateFoEqtPositionTrn, so every Exit Sub before it leaves the
    ''' stored data unchanged.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Dim m_dTotalUnitDone As Decimal = 0
            Dim bProceed As Boolean = True
            ' The loss check runs only when the company setting is on and the transaction type
            ' text is SELL, compared case-insensitively.
            If CBool(UtilityService.GetCompanySetting("RSWarningSellAtLoss")) Then
                If CmbTranType.Text.ToUpper = "SELL" Then
                    'Validate against the current and PYT Cost
                    Dim PYTCost As Double = 0
                    ' The average cost is looked up for the stock in CmbStock on the date returned
                    ' by GetBoBizDate(0, -1).
                    PYTCost = RadarStockService.GetAvgCostSCByAllFundDateStock(UtilityService.GetBoBizDate(0, -1), CmbStock.Text)

                    ' The comparison is strict, so a final price equal to the average cost passes
                    ' without a prompt.
                    If CDbl(TxtFinalPrice.Text) < PYTCost Then
                        If MessageBox.Show("Selling price are lower then average cost price!" + vbCrLf + "Do you want to continue?", MYLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            bProceed = True
                        Else
                            bProceed = False
                        End If
                    End If
                End If
            End If


            ' bProceed is False only when the user answered No to the loss warning.
            If bProceed Then

                For i = 0 To DT.Rows.Count - 1
                    ' Pool fund allocations skip the rule maximum check, but their quantities
                    ' still count toward the total below.
                    If bPoolFundAllocation = False Then

                        ' And evaluates both sides. A row breaches only if it also has non-zero
                        ' proceeds, e.g. Quantity 1200 with RuleMax 1000 and GrossProceed -5000 is
                        ' blocked, while the same row with GrossProceed 0 is not.
                        If CDec(DT(i).Item("Quantity")) > CDec(DT(i).Item("RuleMax")) And (Math.Abs(DT(i).Item("GrossProceed")) > 0) Then
                            MessageBox.Show(MYLanguage.Str_BreachNotAllowOrderAmendment, MYLanguage.Str_BreachRuleMaximun & DT(i).Item("RuleMax"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                    m_dTotalUnitDone += DT(i).Item("Quantity")
                Next

                ' The match must be exact. With total unit done 10000 and rows summing to 9500,
                ' the message shows 500. With rows summing to 10500, it shows -500.
                If CDbl(TxtTotalUnitDone.Text) <> Convert.ToDouble(m_dTotalUnitDone) Then
                    MessageBox.Show(CDec(TxtTotalUnitDone.Text) - m_dTotalUnitDone & MYLanguage.Str_AllocateRemainingUnit, CDec(TxtTotalUnitDone.Text) - m_dTotalUnitDone & MYLanguage.Str_Remaining, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                Dim dTotalTradeValue As Double = 0

                ' And evaluates both settings, so the alert level is read even when DailyThresHold
                ' is off. The level must equal ALLOCATION regardless of case.
                If CBool(UtilityService.GetCompanySetting("DailyThresHold")) And UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper = "ALLOCATION" Then
                    Dim dsAAAThresholdTierSdfByActiveNoTrigger As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                    dsAAAThresholdTierSdfByActiveNoTrigger = SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger()

                    If dsAAAThresholdTierSdfByActiveNoTrigger.Rows.Count > 0 Then
                        Call RefreshDailyThreshold()

                        ' Example: a current level of 800,000, a grid total of 150,000 and
                        ' m_dOriNetProceed of 50,000 give 900,000. Against a tier amount of
                        ' 850,000, this triggers the prompt.
                        Dim dAfterPurchaseLevel As Double = RadarStockService.GetCurrentPurchaseLevel(DtTradeDate.DateTime) + CalGridTotalTradeValue() - m_dOriNetProceed
                        dTotalTradeValue = RadarStockService.GetCurrentThresholdTierAmt()

                        If dAfterPurchaseLevel > dTotalTradeValue Then
                            '"Purchase Level has breached Daily Threshold Alert Level!" + vbCrLf + "Do you want to continue?"
                            If MessageBox.Show(MYLanguage.Str_PurchaseLevelBreached, MYLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                ' bDailyThresholdBreach is a class field that is only ever set to
                                ' True here. It decides whether SendEmailAlert runs after the
                                ' save.
                                bDailyThresholdBreach = True
                            Else
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                Dim foEqtOrderDt As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                ' The returned table replaces the empty one created above, and every one of its
                ' rows is later reversed and saved.
                foEqtOrderDt = RadarStockService.GetFoEqtOrderDataByOrdGrpID(strOrderGrpID)

                ' Each grid row is matched to order rows by fund code. An order row with no
                ' matching grid row keeps its old values, and every order row sharing a fund code
                ' receives the same values.
                For i As Integer = 0 To DT.Rows.Count - 1
                    If foEqtOrderDt.Rows.Count > 0 Then
                        For j As Integer = 0 To foEqtOrderDt.Rows.Count - 1
                            If foEqtOrderDt(j).qFundCode = DT(i).Item("qFundCode").ToString Then
                                foEqtOrderDt(j).qCPCode = DT(i).Item("qCPCode")
                                foEqtOrderDt(j).TradeDate = DtTradeDate.DateTime.Date
                                foEqtOrderDt(j).SettleDate = DtSettleDate.DateTime.Date
                                foEqtOrderDt(j).AlloPrice = DT(i).Item("AlloPrice").ToString
                                foEqtOrderDt(j).VWAP = TxtVWAP.Text
                                foEqtOrderDt(j).AlloQty = DT(i).Item("Quantity").ToString
                                'Alloted MV=Alloted Units*AlloPrice 
                                foEqtOrderDt(j).AlloMv = CDec(UtilityService.CurrencyRound(Math.Round(CDec(CDec(DT(i).Item("Quantity").ToString) * DT(i).Item("AlloPrice").ToString), 2, MidpointRounding.AwayFromZero), DT(i).Item("SettCurrency")))
                                'Alloted Cost = AlloQty *AlloPrice
                                foEqtOrderDt(j).AlloCost = CDec(UtilityService.CurrencyRound(Math.Round(CDec(CDec(DT(i).Item("Quantity").ToString) * DT(i).Item("AlloPrice").ToString), 2, MidpointRounding.AwayFromZero), DT(i).Item("SettCurrency")))
                                ' GrossProceed has the same magnitude as AlloMv, rounded to 2
                                ' places away from zero and then by settlement currency. It is
                                ' negated for Buy below.
                                foEqtOrderDt(j).GrossProceed = CDec(UtilityService.CurrencyRound(Math.Round(CDec(DT(i).Item("Quantity").ToString) * DT(i).Item("AlloPrice").ToString, 2, MidpointRounding.AwayFromZero), DT(i).Item("SettCurrency")))
                                ' The comparison is case-sensitive, so any value other than
                                ' exactly "Buy" takes the sell formula.
                                If m_sBuySell = "Buy" Then
                                    foEqtOrderDt(j).GrossProceed = foEqtOrderDt(j).GrossProceed * -1
                                    ' For a buy, net = -(gross + all fees). Example: 1000 units at
                                    ' 2.00 with fees totalling 15 give -2015.00. The sell branch
                                    ' gives 2000 - 15 = 1985.00.
                                    foEqtOrderDt(j).NetProceed = CDec(UtilityService.CurrencyRound(Math.Round((CDec(DT(i).Item("Quantity").ToString) * DT(i).Item("AlloPrice").ToString + DT(i).Item("BrokerageFee") + DT(i).Item("ClearingFee") + DT(i).Item("StampDuty") + DT(i).Item("OtherFee") + DT(i).Item("VAT") + DT(i).Item("VATF") _
                                                     + DT(i).Item("SalesTax") + DT(i).Item("TransactionLevy")) * -1, 2, MidpointRounding.AwayFromZero), DT(i).Item("SettCurrency")))
                                Else
                                    foEqtOrderDt(j).NetProceed = CDec(UtilityService.CurrencyRound(Math.Round(CDec(DT(i).Item("Quantity").ToString) * DT(i).Item("AlloPrice").ToString - DT(i).Item("BrokerageFee") - DT(i).Item("ClearingFee") - DT(i).Item("StampDuty") - DT(i).Item("OtherFee") - DT(i).Item("VAT") - DT(i).Item("VATF") _
                                                     - DT(i).Item("SalesTax") - DT(i).Item("TransactionLevy"), 2, MidpointRounding.AwayFromZero), DT(i).Item("SettCurrency")))
                                End If
                                ' A married deal takes its brokerage rate from TxtSpecRate.
                                ' Otherwise the rate is stored as 0.
                                If ChkMarriedDeal.CheckState = Windows.Forms.CheckState.Checked Then
                                    foEqtOrderDt(j).MarriedDeal = "YES"
                                    foEqtOrderDt(j).MarriedBroRate = CDec(TxtSpecRate.Text)
                                Else
                                    foEqtOrderDt(j).MarriedDeal = "NO"
                                    foEqtOrderDt(j).MarriedBroRate = 0
                                End If
                                ' Both WS values are reset to zero on every save, while the
                                ' settled value comes from the grid.
                                foEqtOrderDt(j).WSPrice = 0
                                foEqtOrderDt(j).WSProfit = 0
                                foEqtOrderDt(j).WSSettledValue = DT(i).Item("WSSettledValue")
                                foEqtOrderDt(j).BrokerageFee = DT(i).Item("BrokerageFee")
                                foEqtOrderDt(j).ClearingFee = DT(i).Item("ClearingFee")
                                foEqtOrderDt(j).StampDuty = DT(i).Item("StampDuty")
                                foEqtOrderDt(j).OtherFee = DT(i).Item("OtherFee")
                                foEqtOrderDt(j).VAT = DT(i).Item("VAT")
                                foEqtOrderDt(j).VATF = DT(i).Item("VATF")
                                foEqtOrderDt(j).SalesTax = DT(i).Item("SalesTax")
                                foEqtOrderDt(j).TransactionLevy = DT(i).Item("TransactionLevy")
                                foEqtOrderDt(j).GSTRevCharge = DT(i).Item("GSTRevCharge")
                                foEqtOrderDt(j).Remark = DT(i).Item("Remark")
                                foEqtOrderDt(j).FXCurrency = DT(i).Item("FXCurrency")
                                foEqtOrderDt(j).FXRate = DT(i).Item("FXRate")
                                foEqtOrderDt(j).FXNetProceed = DT(i).Item("FXNetProceed")
                                foEqtOrderDt(j).ExchgRateSF = CDec(DT(i).Item("ERate"))

                                'For when one deal received both multi and single allocation.
                                If foEqtOrderDt(j).AlloQty = 0 Then
                                    ' A fund allocated zero units is marked inactive rather than
                                    ' removed, so it is still saved with the table.
                                    foEqtOrderDt(j).Inactive = RS_ProjectDef.Inactive_State.Inactive
                                Else
                                    ' Only pool allocations still holding "N/A" get a new STM run
                                    ' number. An existing instruction ID is kept.
                                    If foEqtOrderDt(j).qInstructionID = "N/A" And bPoolFundAllocation Then
                                        foEqtOrderDt(j).qInstructionID = UtilityService.GetFendarenRunNo("STM")
                                    End If
                                    foEqtOrderDt(j).Inactive = RS_ProjectDef.Inactive_State.Active
                                End If

                                ' Each updated row is stamped with the current system time and
                                ' user.
                                foEqtOrderDt(j).KeyInDate = UtilityService.g_dtSysNow()
                                foEqtOrderDt(j).KeyInBy = SecurityManager.CurrentUser.U_ID

                                ' Flags M, M1, C1, C2 and D become PA, RN becomes RM, and RA
                                ' becomes RB. All other flags are left unchanged.
                                If foEqtOrderDt(j).OmgeoFlag.Equals("M") OrElse foEqtOrderDt(j).OmgeoFlag.Equals("M1") OrElse foEqtOrderDt(j).OmgeoFlag.Equals("C1") _
                                    OrElse foEqtOrderDt(j).OmgeoFlag.Equals("C2") OrElse foEqtOrderDt(j).OmgeoFlag.Equals("D") Then
                                    foEqtOrderDt(j).OmgeoFlag = "PA"
                                ElseIf foEqtOrderDt(j).OmgeoFlag.Equals("RN") Then
                                    foEqtOrderDt(j).OmgeoFlag = "RM"
                                ElseIf foEqtOrderDt(j).OmgeoFlag.Equals("RA") Then
                                    foEqtOrderDt(j).OmgeoFlag = "RB"
                                End If
                            End If
                        Next
                    End If
                Next

                ' Approvals are reversed for every order row in the group, matched or not, before
                ' the update is saved.
                For j As Integer = 0 To foEqtOrderDt.Rows.Count - 1
                    SDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID(foEqtOrderDt(j).qStkTrnID)
                Next

                ' The whole table is saved in a single call after all rows have been modified.
                RadarStockService.UpdateFoEqtPositionTrn(foEqtOrderDt)

                If bDailyThresholdBreach Then
                    ' The alert is sent only after a successful save.
                    SendEmailAlert()
                End If

                MessageBox.Show(MYLanguage.Str_ReAllocationCompleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Initial runs only after the success message is dismissed.
                Initial()

            End If

        Catch ex As Exception
            ' The exception policy decides whether the exception is rethrown or handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub TxtTotalUnitDone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTotalUnitDone.KeyPress
        Try
            ' Enter is detected by comparing the character code with Keys.Enter (13). It runs the
            ' same handler as leaving the field and passes the KeyPressEventArgs through as e.
            If Asc(e.KeyChar) = System.Windows.Forms.Keys.Enter Then
                TxtTotalUnitDone_Validated(sender, e)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtSpecRate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSpecRate.KeyPress
        Try
            ' Pressing Enter runs TxtSpecRate_Validated directly, the same way as for the total
            ' unit field.
            If Asc(e.KeyChar) = System.Windows.Forms.Keys.Enter Then
                TxtSpecRate_Validated(sender, e)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
