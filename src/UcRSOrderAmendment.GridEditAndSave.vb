' Lets a user amend an existing order group. Quantity and exchange-rate edits in the fund grid are
' checked and recalculated in DT, and the changes are then written back to the stored order rows.
' A quantity edit is rejected, and reset to 0, when it breaks the sell-holding, dealer-limit or
' rule-maximum checks; otherwise it is lot-rounded. An exchange-rate edit recomputes the row's
' RuleMax, Threshold and TPercent from the limit engine. Save runs its warnings and breach checks
' in turn, then copies each DT row onto the order rows for sOrderGrpID that share its fund and
' updates them inside a TransactionScope.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenControls
Imports System.Transactions
Imports FendarenServiceRef
Imports FendarenCommonLib

Partial Public Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'global variable

#Region "Form Events & Custom Functions"

    ''' <summary>
    ''' Handles an edit in the fund grid; a null value skips every check and refresh. A rejected
    ''' quantity sets Quantity to 0 and returns at once, so the summary, column widths and daily
    ''' threshold are not refreshed for that edit.
    ''' </summary>
    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            ' These start at 0; for quantity edits they are passed to RefreshDealerLimit_SingleRow
            ' before they are compared.
            Dim dDealerTransactionLimit As Double
            Dim dDealerTransactionLimit_Value As Double
            Dim dCurrentFundHoldingValue As Double
            ' The edited row's place in DT: the row handle is its place on screen, which differs
            ' once the grid is sorted or filtered.
            Dim iRow As Integer = GridView.GetDataSourceRowIndex(e.RowHandle)
            If IsDBNull(e.Value) = False Then
                If e.Column.Name = "GvColQuantity" Then
                    ' The new quantity is read back from DT, not from e.Value. A SELL may not
                    ' exceed the fund's current holding; BUY rows skip this check.
                    If DT(iRow)("Quantity") > DT(iRow)("CurrentHolding") And m_sBuySell.ToUpper = "SELL" Then
                        MessageBox.Show(MYLanguage.Str_QuantityMoreThanHolding, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        DT(iRow)("Quantity") = 0
                        Return
                    End If

                    If Not bPoolFundAllocation Then
                        ' The row's existing OrderQty and its OrderCost, divided by ExchgRateSF,
                        ' are added back because the amendment replaces that order. For example, a
                        ' limit of 1,000 units with OrderQty 200 allows 1,200 units.
                        RefreshDealerLimit_SingleRow(DT(iRow)("qFundCode").ToString, CmbBroker.Text, DT(iRow)("ERate"), dDealerTransactionLimit, dDealerTransactionLimit_Value)
                        dDealerTransactionLimit = dDealerTransactionLimit + DT(iRow)("OrderQty")
                        dDealerTransactionLimit_Value = dDealerTransactionLimit_Value + Math.Round((DT(iRow)("OrderCost") / DT(iRow)("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)
                        If e.Value > dDealerTransactionLimit Then
                            MessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(dDealerTransactionLimit.ToString, 2, TriState.False, TriState.UseDefault, TriState.True) & vbNewLine & _
                                            "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, TriState.False, TriState.UseDefault, TriState.True).ToString & vbNewLine & _
                                            "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(iRow)("Quantity") = 0
                            Return
                        ElseIf e.Value > Math.Round((dDealerTransactionLimit_Value / TxtPrice.Text), 2, MidpointRounding.AwayFromZero) Then
                            MessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(Math.Round((dDealerTransactionLimit_Value / TxtPrice.Text), 2, MidpointRounding.AwayFromZero).ToString, 2, TriState.True, TriState.UseDefault, TriState.True) & vbNewLine & _
                                            "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, TriState.False, TriState.UseDefault, TriState.True).ToString & vbNewLine & _
                                            "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(iRow)("Quantity") = 0
                            Return
                        ElseIf DT(iRow)("Quantity") > DT(iRow)("RuleMax") Then
                            MessageBox.Show(MYLanguage.Str_BreachNotAllowOrderAmendment, MYLanguage.Str_BreachRuleMaximun & DT(iRow)("RuleMax"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(iRow)("Quantity") = 0
                            Return
                        End If
                        ' Lot rounding is applied only after every check has passed. The rounded
                        ' value replaces what the user typed.
                        DT(iRow)("Quantity") = OrderLotRounding(CmbStock.Text, e.Value, False)
                    Else
                        ' Pooled allocation skips the dealer and rule checks, but the SELL holding
                        ' check above still applies.
                        DT(iRow)("Quantity") = OrderLotRounding(CmbStock.Text, e.Value, False)
                    End If

                    RefreshDailyThreshold()
                End If
                ' An exchange-rate edit recomputes the row's limits. Under pooled allocation these
                ' columns are left unchanged.
                If e.Column.Name = "GvColERate" Then
                    If Not bPoolFundAllocation Then
                        dCurrentFundHoldingValue = 0
                        ' The settlement leg is looked up through the exchange linked to the row's
                        ' stock and is passed to GetLimit.
                        Dim i As Integer = FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", DT(iRow)("qStockCode").ToString, ""), "")


                        Dim D_trncode As String = ""
                        ' A row whose qTrnCode is "SP" is queried as "B"; any other code is
                        ' queried as "S".
                        If DT(iRow)("qTrnCode") = "SP" Then
                            D_trncode = "B"
                        Else
                            D_trncode = "S"
                        End If

                        Dim bFoundActiveSetupRules As Boolean

                        ' The existing order's value (OrderQty × OrderPrice ÷ ExchgRateSF) is
                        ' added to the engine's limit and to the holding value, so the order being
                        ' amended counts as available.
                        dDealerTransactionLimit_Value = FendarenServices.LimitEngineService.GetLimit(bFoundActiveSetupRules, DT(iRow)("qFundCode").ToString, DT(iRow)("qStockCode").ToString, D_trncode, "O", i, 1, dCurrentFundHoldingValue) + (DT(iRow)("OrderQty") * DT(iRow)("OrderPrice") / DT(iRow)("ExchgRateSF").ToString)
                        dCurrentFundHoldingValue = dCurrentFundHoldingValue + (DT(iRow)("OrderQty") * DT(iRow)("OrderPrice") / DT(iRow)("ExchgRateSF").ToString)
                        ' Values become units by dividing by price ÷ ERate, rounded to 4 places.
                        ' For example, a price of 3.00 with ERate 1.5 gives 2.0000, so 9,000
                        ' becomes 4,500 units. Negative results are clamped to 0, and both results
                        ' are then truncated.
                        Dim dDealerTransactionLimit_Unit As Double = dDealerTransactionLimit_Value / Math.Round((TxtPrice.Text / DT(iRow)("ERate").ToString), 4, MidpointRounding.AwayFromZero)
                        Dim dCurrentFundHoldingValue_Unit As Double = dCurrentFundHoldingValue / Math.Round((TxtPrice.Text / DT(iRow)("ERate").ToString), 4, MidpointRounding.AwayFromZero)
                        If dDealerTransactionLimit_Unit < 0 Then dDealerTransactionLimit_Unit = 0
                        If dCurrentFundHoldingValue_Unit < 0 Then dCurrentFundHoldingValue_Unit = 0

                        DT(iRow)("RuleMax") = Math.Truncate((dDealerTransactionLimit_Unit))
                        DT(iRow)("Threshold") = Math.Truncate((dCurrentFundHoldingValue_Unit))

                        ' For a sell whose limit came out as 0 and where no active rule was found,
                        ' the current holding becomes the cap.
                        If DT(iRow)("RuleMax") = 0 And D_trncode = "S" Then
                            If bFoundActiveSetupRules = False Then
                                DT(iRow)("RuleMax") = DT(iRow)("CurrentHolding")
                            End If
                        End If

                        If DT(iRow)("Threshold") = 0 And D_trncode = "S" Then
                            If bFoundActiveSetupRules = False Then
                                DT(iRow)("Threshold") = DT(iRow)("CurrentHolding")
                            End If
                        End If

                        ' TPercent = CPercent + Quantity × (price ÷ ERate) × 100 ÷ FundValue. For
                        ' example, CPercent 2, Quantity 1,000, price 3, ERate 1.5 and FundValue
                        ' 200,000 gives 2 + 1 = 3.
                        DT(iRow)("TPercent") = DT(iRow)("CPercent") + ((DT(iRow)("Quantity").ToString * (TxtPrice.Text / DT(iRow)("ERate").ToString)) * 100 / DT(iRow)("FundValue").ToString)
                    End If
                End If


                ' The total summary must be current because BtnSave reads
                ' GvColQuantity.SummaryText.
                GridView.UpdateTotalSummary()
                GridView.BestFitColumns()

                RefreshDailyThreshold()
            End If

        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown after it is handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Save runs its checks in this order: sell-at-loss warning, zero total quantity,
    ''' SaveBreachCheck, then the daily purchase threshold. Any refusal exits without writing.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        Try
            RefreshDailyThreshold()
            Dim bSendEmailAlert As Boolean = False
            ' This starts True and turns False only when the user declines the loss warning. When
            ' the setting is off, or for BUY, saving goes ahead.
            Dim bWarningSellAtLoss As Boolean = True
            If FendarenServices.UtilityService.GetCompanySetting("RSWarningSellAtLoss") = True Then
                If CmbTranType.Text.ToUpper = "SELL" Then
                    Dim dAvgCostPrice As Double = 0
                    ' The average cost covers all funds holding the stock, on the date returned by
                    ' GetBoBizDate(0, -1).
                    dAvgCostPrice = FendarenServices.RadarStockService.GetAvgCostSCByAllFundDateStock(FendarenServices.UtilityService.GetBoBizDate(0, -1), CmbStock.Text)
                    If TxtPrice.Text < dAvgCostPrice Then
                        If MessageBox.Show("Selling price are lower then average cost price!" & vbNewLine & _
                                           "Do you want to continue?", MYLanguage.Str_Warning, _
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            bWarningSellAtLoss = True
                        Else
                            bWarningSellAtLoss = False
                        End If
                    End If
                End If
            End If

            If bWarningSellAtLoss Then
                ' Uses the grid's total for the quantity column, which is 0 when every row was
                ' rejected or left empty.
                If GvColQuantity.SummaryText = 0 Then
                    MessageBox.Show(MYLanguage.Str_0Quantity, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' This path runs only when the company enables DailyThresHold and sets the alert
                ' level to ORDER, and at least one active tier exists.
                If SaveBreachCheck() Then
                    Dim dDailyThresholdAmt As Double = 0
                    If FendarenServices.UtilityService.GetCompanySetting("DailyThresHold") = True And FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper = "ORDER" Then
                        Dim dtThresholdTier As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                        dtThresholdTier = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger
                        If dtThresholdTier.Rows.Count > 0 Then
                            RefreshDailyThreshold() 'Refresh Daily Amount
                            ' The purchase level is what is already recorded for the trade date,
                            ' less this ticket's stored total, plus this grid's trade value, both
                            ' negative for SELL. Going over the tier amount needs confirmation, and
                            ' confirming sends an email alert after the save.
                            Dim dPurchaseLevel = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(DtTradeDate.DateTime) - IIf(m_sBuySell.ToUpper = "SELL", dTotalAmount * -1, dTotalAmount) + IIf(m_sBuySell.ToUpper = "SELL", CalGridTotalTradeValue() * -1, CalGridTotalTradeValue())
                            dDailyThresholdAmt = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt()
                            ' For example, with 900,000 already recorded, a stored total of
                            ' 100,000 and a grid value of 150,000, a BUY gives 950,000; against a
                            ' tier of 1,000,000 there is no prompt.
                            If dPurchaseLevel > dDailyThresholdAmt Then
                                If MessageBox.Show(MYLanguage.Str_PurchaseLevelBreached, _
                                                   MYLanguage.Str_Warning, _
                                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    bSendEmailAlert = True
                                Else
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    Dim oTable As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable

                    ' Each DT row updates every stored order row with the same qFundCode. A DT row
                    ' with no matching fund is not written, and no new rows are added.
                    oTable = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrdGrpID(sOrderGrpID)

                    'Update field values Into Object
                    For i As Integer = 0 To DT.Rows.Count - 1
                        If oTable.Rows.Count > 0 Then
                            For j As Integer = 0 To oTable.Rows.Count - 1
                                If oTable(j).qFundCode = DT(i)("qFundCode") Then
                                    oTable(j).qCPCode = CmbBroker.Text
                                    oTable(j).TradeDate = DtTradeDate.DateTime.Date
                                    oTable(j).SettleDate = DtSettleDate.DateTime.Date
                                    oTable(j).OrderPrice = TxtPrice.Text
                                    oTable(j).OrderQty = DT(i)("Quantity")
                                    ' Both OrderMV and OrderCost are set to quantity × price with
                                    ' no exchange-rate conversion, unlike the limit checks above.
                                    oTable(j).OrderMV = DT(i)("Quantity") * TxtPrice.Text
                                    oTable(j).OrderCost = DT(i)("Quantity") * TxtPrice.Text
                                    oTable(j).Remark = DT(i)("Remark")
                                    oTable(j).ExchgRateSF = DT(i)("ERate")
                                    oTable(j).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                    oTable(j).KeyInBy = SecurityManager.CurrentUser.U_ID
                                End If
                            Next
                        End If
                    Next
                    ' The update commits only if Complete is reached. An exception disposes the
                    ' scope and rethrows to the outer handler, so the email alert and success
                    ' message are skipped.
                    Dim oTxScope As New TransactionScope
                    Using (oTxScope)
                        Try
                            If oTable.Rows.Count > 0 Then
                                FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(oTable)
                            End If
                            oTxScope.Complete()
                        Catch ex As Exception
                            oTxScope.Dispose()
                            Throw
                        End Try
                    End Using
                    ' Sent only after a committed save, and only when the user accepted the
                    ' threshold breach.
                    If bSendEmailAlert = True Then
                        SendEmailAlert()
                    End If
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved_Order, MYLanguage.Str_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Call Initial()
                Else
                    MessageBox.Show(MYLanguage.Str_BreachNotAllowOrderAmendment, "Breach", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPrice.KeyPress
        Try
            ' Character 13 is the Enter key, so pressing Enter validates the price without leaving
            ' the box.
            If Asc(e.KeyChar) = 13 Then
                Call ValidateTranPrice()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtPrice_Validated(sender As Object, e As EventArgs) Handles TxtPrice.Validated
        Try
            ' The edit-value handler is replayed before price validation so that its work is done
            ' first.
            TxtPrice_EditValueChanged(sender, e)
            Call ValidateTranPrice()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
