' Holds the grid-editing and save logic of the allocation control, where per-fund rows in DT are
' edited, rescaled and checked before saving. Cell edits and the total-units and spec-rate boxes
' all feed back through ValidateTranPrice or ValidateTranPriceSingleRow, so derived row values
' follow each change. BtnRsAlloSave_Click runs its checks in a fixed order: the sell-at-loss
' warning, the total-quantity match, the daily threshold, and then the per-row limit check. Only
' after these does it call SaveAlloMain, with "AB" when a limit breach was accepted and ""
' otherwise. bDailyThresholdBreach, bPoolFundAllocation and DT are shared with the rest of the
' class.
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_SDFCompliance

Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Only its upper-cased value is tested in BtnViewBreaches_Click, where "BUY" maps to "B" and
    ''' any other value, including a different spelling, maps to "S".
    ''' </summary>
    Dim m_sBuySell As String

    'Daily Thd Check

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        ' Each branch first turns an emptied cell into 0 so that later numeric conversions and
        ' comparisons do not fail on an empty value, then recomputes the edited row.
        Try
            If e.Column.FieldName = "Quantity" Then
                ' check if the Quantity is nothing when key in decimalpoint^^
                If DT(e.RowHandle).Item("Quantity").ToString = "" Then
                    DT(e.RowHandle).Item("Quantity") = 0
                End If
                ' The typed quantity is truncated toward zero before lot rounding, so 1234.7
                ' enters OrderLotRounding as 1234, together with the stock and the odd-lot flag.
                DT(e.RowHandle).Item("Quantity") = OrderLotRounding(CmbStock.Text, Math.Truncate(CDbl(DT(e.RowHandle).Item("Quantity").ToString)), ChkOddLot.Checked)

                Dim dQuantity As Double = GvColQuantity.SummaryText
                Dim bMarriedDeal As Boolean = ChkMarriedDeal.Checked
                Dim dSpecRate As Double = Val(TxtSpecRate.Text)

                ValidateTranPriceSingleRow(e.RowHandle, False, "")

            ElseIf e.Column.FieldName = "AlloPrice" Then

                If DT(e.RowHandle).Item("AlloPrice").ToString = "" Then
                    DT(e.RowHandle).Item("AlloPrice") = 0
                End If
                ValidateTranPriceSingleRow(e.RowHandle, False, "")

            ElseIf e.Column.FieldName = "ERate" Then

                If DT(e.RowHandle).Item("ERate").ToString = "" Then
                    DT(e.RowHandle).Item("ERate") = 0
                End If
                ' A rate of 1 or more (or zero) multiplies and a smaller non-zero rate divides, so either quote
                ' direction gives the same result. For example, with NetProceed 1000, a rate of 4
                ' gives 1000 * 4 = 4000, and a rate of 0.25 gives 1000 / 0.25 = 4000.
                If bPoolFundAllocation Then
                    If DT(e.RowHandle).Item("ERate") >= 1 OrElse DT(e.RowHandle).Item("ERate") = 0 Then
                        DT(e.RowHandle).Item("WSSettledValue") = UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") * DT(e.RowHandle).Item("ERate"), UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                    Else
                        DT(e.RowHandle).Item("WSSettledValue") = UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") / DT(e.RowHandle).Item("ERate"), UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                    End If
                Else
                    ' Outside pool-fund allocation, SettlementMode 0 forces WSSettledValue to 0
                    ' whatever the rate, and any other mode uses the same multiply-or-divide rule
                    ' as the pool case.
                    If CInt(UtilityService.GetCompanySetting("SettlementMode")) = 0 Then
                        DT(e.RowHandle).Item("WSSettledValue") = 0
                    Else
                        If DT(e.RowHandle).Item("ERate") >= 1 OrElse DT(e.RowHandle).Item("ERate") = 0 Then
                            DT(e.RowHandle).Item("WSSettledValue") = UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") * DT(e.RowHandle).Item("ERate"), UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                        Else
                            DT(e.RowHandle).Item("WSSettledValue") = UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") / DT(e.RowHandle).Item("ERate"), UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                        End If
                    End If
                End If
            ElseIf e.Column.FieldName = "BrokerageFee" Then
                If DT(e.RowHandle).Item("BrokerageFee").ToString = "" Then
                    DT(e.RowHandle).Item("BrokerageFee") = 0
                End If

                ' Brokerage may not fall below the row's WSProfit, so a lower entry is reported
                ' and replaced with WSProfit before the row is revalidated.
                If DT(e.RowHandle).Item("BrokerageFee") < CDbl(DT(e.RowHandle).Item("WSProfit")) Then
                    MessageBox.Show(MYLanguage.Str_BrokerageCannotLessThanWSProfit, MYLanguage.Str_InputError, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    DT(e.RowHandle).Item("BrokerageFee") = CDbl(DT(e.RowHandle).Item("WSProfit"))
                End If
                ' Brokerage, other and clearing fee edits pass their column name to the row
                ' validation; the tax and levy columns below pass "" instead, though all fee
                ' columns pass True.
                ValidateTranPriceSingleRow(e.RowHandle, True, e.Column.FieldName)
            ElseIf e.Column.FieldName = "OtherFee" Then
                If DT(e.RowHandle).Item("OtherFee").ToString = "" Then
                    DT(e.RowHandle).Item("OtherFee") = 0
                End If

                ValidateTranPriceSingleRow(e.RowHandle, True, e.Column.FieldName)

            ElseIf e.Column.FieldName = "ClearingFee" Then
                If DT(e.RowHandle).Item("ClearingFee").ToString = "" Then
                    DT(e.RowHandle).Item("ClearingFee") = 0
                End If

                ValidateTranPriceSingleRow(e.RowHandle, True, e.Column.FieldName)


            ElseIf e.Column.FieldName = "StampDuty" Then
                If DT(e.RowHandle).Item("StampDuty").ToString = "" Then
                    DT(e.RowHandle).Item("StampDuty") = 0
                End If

                ValidateTranPriceSingleRow(e.RowHandle, True, "")

            ElseIf e.Column.FieldName = "VAT" Then
                If DT(e.RowHandle).Item("VAT").ToString = "" Then
                    DT(e.RowHandle).Item("VAT") = 0
                End If

                ValidateTranPriceSingleRow(e.RowHandle, True, "")
            ElseIf e.Column.FieldName = "VATF" Then
                If DT(e.RowHandle).Item("VATF").ToString = "" Then
                    DT(e.RowHandle).Item("VATF") = 0
                End If

                ValidateTranPriceSingleRow(e.RowHandle, True, "")
            ElseIf e.Column.FieldName = "SalesTax" Then
                If DT(e.RowHandle).Item("SalesTax").ToString = "" Then
                    DT(e.RowHandle).Item("SalesTax") = 0
                End If

                ValidateTranPriceSingleRow(e.RowHandle, True, "")

            ElseIf e.Column.FieldName = "TransactionLevy" Then
                If DT(e.RowHandle).Item("TransactionLevy").ToString = "" Then
                    DT(e.RowHandle).Item("TransactionLevy") = 0
                End If

                ValidateTranPriceSingleRow(e.RowHandle, True, "")
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise the handler
            ' ends and the edit stays as it is.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnViewBreaches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewBreaches.Click
        Try
            Dim DtBreach As DataTable

            Dim sTran As String = ""

            If m_sBuySell.ToUpper = "BUY" Then
                sTran = "B"
            Else
                sTran = "S"
            End If

            ' The whole allocation table is checked in one call, together with the stock, the B/S
            ' code and the final price text.
            DtBreach = RadarStockService.GetLimitBreachesMultiFund(DT, CmbStock.EditValue.ToString, sTran, TxtFinalPrice.Text, "A")

            If DtBreach.Rows.Count > 0 Then

                Dim frm As New FormBreachDetails
                ' The dialog opens modally, so control returns only once the user closes the
                ' breach list.
                frm.SetDataTable(DtBreach, "EQT", "", "", "", 0)
                frm.ShowDialog()

            Else

                MessageBox.Show(MYLanguage.Str_NoBreachInAllocation, "", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRsAlloSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRsAlloSave.Click
        Try

            Dim bValidationCheck As Boolean = False

            Dim dQuantity As Double = GvColQuantity.SummaryText
            Dim bContinueAllocation As Boolean = True

            ' The sell-at-loss warning runs only when the company setting is on and the
            ' transaction is a sale, comparing the final price with the average cost for the date
            ' returned by GetBoBizDate(0, -1).
            If CBool(UtilityService.GetCompanySetting("RSWarningSellAtLoss")) = True Then
                If CmbTranType.Text.ToUpper = "SELL" Then

                    Dim dMinCost As Double = 0

                    dMinCost = RadarStockService.GetAvgCostSCByAllFundDateStock(UtilityService.GetBoBizDate(0, -1), CmbStock.Text)

                    If TxtFinalPrice.Text < dMinCost Then

                        If MessageBox.Show("Selling price are lower then average cost price!" & vbCrLf & "Do you want to continue?", MYLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            bContinueAllocation = True
                        Else
                            bContinueAllocation = False
                        End If

                    End If

                End If
            End If

            If bContinueAllocation = True Then
                ' Saving requires the grid's quantity summary to equal the total units done, so a
                ' 9,500-unit grid against 10,000 done stops here with nothing saved.
                If dQuantity <> TxtTotalUnitDone.Text Then
                    MessageBox.Show(MainMdl.MYLanguage.Str_TotalAllocationNotComplete, MYLanguage.Str_AllocationIncomplete, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else

                    Dim dAllocatedValue As Double = 0

                    ' The threshold check runs only when DailyThresHold is on, the alert level is
                    ' ALLOCATION and at least one active tier row exists.
                    If CBool(UtilityService.GetCompanySetting("DailyThresHold")) = True And UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper() = "ALLOCATION" Then

                        Dim dtThd As New dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                        dtThd = SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger

                        If dtThd.Rows.Count > 0 Then

                            RefreshDailyThreshold()

                            ' For example, a current purchase level of 800,000 plus a grid total
                            ' of 300,000 gives 1,100,000, which is above a tier amount of
                            ' 1,000,000 and triggers the prompt.
                            Dim dPurchaseLvl As Double = RadarStockService.GetCurrentPurchaseLevel(DtTradeDate.DateTime) + CalGridTotalTradeValue()

                            dAllocatedValue = RadarStockService.GetCurrentThresholdTierAmt()

                            If dPurchaseLvl > dAllocatedValue Then
                                If MessageBox.Show(MYLanguage.Str_PurchaseLevelBreached, MYLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    ' Accepting sets the shared breach flag and lets saving go on,
                                    ' while declining leaves the handler without saving.
                                    bDailyThresholdBreach = True
                                Else
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    ' The RuleMax limit check is skipped for pool-fund allocation, which goes
                    ' straight to a plain save.
                    If bPoolFundAllocation = False Then
                        RefreshLimit()
                        For i As Int32 = 0 To DT.Rows.Count - 1
                            ' A row breaches only when its quantity exceeds RuleMax and its gross
                            ' proceed is non-zero, so zero-value rows never prompt.
                            If CDbl(DT(i).Item("Quantity")) > CDbl(DT(i).Item("RuleMax")) And Math.Abs(DT(i).Item("GrossProceed")) > 0 Then
                                bValidationCheck = True
                                If MessageBox.Show(MainMdl.MYLanguage.Str_SaveAllocationBreach, MYLanguage.Str_BreachDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    ' One accepted breach saves the whole allocation once with
                                    ' "AB" and ends the loop; declining moves on to the next
                                    ' breaching row, and if every prompt is declined nothing is
                                    ' saved.
                                    SaveAlloMain("AB")

                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    ' The plain save happens only when no row breached, because any breach sets
                    ' bValidationCheck whether or not the user accepted it.
                    If bValidationCheck = False Then
                        SaveAlloMain("")
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtTotalUnitDone_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotalUnitDone.Validated

        Try
            ' An empty box is ignored, so clearing it leaves the row quantities unchanged.
            If TxtTotalUnitDone.Text.Length > 0 Then
                If CDbl(TxtTotalUnitDone.Text) > CDbl(TxtTotalOrder.Text) Then
                    ' The message shows the excess to two decimals, so 10,500 done against 10,000
                    ' ordered reports 500.00 units over.
                    MessageBox.Show(MainMdl.MYLanguage.Str_AllocationUnitMoreThanOrderUnit & vbCrLf & FormatNumber(CDbl(TxtTotalUnitDone.Text) - CDbl(TxtTotalOrder.Text), 2, TriState.False, TriState.UseDefault, TriState.True) & MainMdl.MYLanguage.Str_UnitsOverflow, MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    TxtTotalUnitDone.Focus()
                Else
                    Dim dQuantityFactor As Double = 0
                    Dim dSpecRate As Double = 0
                    Dim bMarriedDeal As Boolean = ChkMarriedDeal.Checked
                    dSpecRate = TxtSpecRate.Text

                    ' Every row is rescaled by the same factor; with 5,000 units done and
                    ' dOriginalTotalUnit 10,000 the factor is 0.5, so an OrderQty of 3,001 becomes
                    ' 1,500 after truncation and then goes through lot rounding.
                    dQuantityFactor = TxtTotalUnitDone.Text / dOriginalTotalUnit

                    For i As Int32 = 0 To DT.Rows.Count - 1
                        DT(i).Item("Quantity") = OrderLotRounding(CmbStock.Text, Math.Truncate(CDbl(DT(i).Item("OrderQty")) * dQuantityFactor), ChkOddLot.Checked)
                    Next

                    ' After the rescale all rows are revalidated at once, rather than one row at a
                    ' time as in the cell-edit handler.
                    ValidateTranPrice(False, "")
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub TxtSpecRate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSpecRate.Validated
        Try

            ' A changed spec rate affects every row, so the whole table is revalidated.
            ValidateTranPrice(False, "")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
