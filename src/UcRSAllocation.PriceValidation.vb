' Checks the allocation's final price against a per-stock price limit and, when the price is
' accepted, recalculates gross proceeds, fees, taxes and net proceeds for every allocation row
' held in DT. The first row's transaction code picks which side of the limit is checked. A company
' setting decides whether a breach only warns or blocks the recalculation. Recalculated rows are
' written back into DT, the grid is rebound to it, and limit and daily-threshold displays are
' refreshed afterwards. Any exception goes to the shared exception policy.
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms.LinkLabel
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef
Imports FendarenServiceRef.MultilingualService
Imports FendarenCommonLib

Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' v_bDisableAutoCalculateFee keeps the fee values already in each row and only rounds them.
    ''' v_sColumnName names the edited column, so VAT is recomputed only when a fee it depends on
    ''' changed. An empty final price text does nothing.
    ''' </summary>
    Private Sub ValidateTranPrice(Optional v_bDisableAutoCalculateFee As Boolean = False, Optional v_sColumnName As String = "")
        Try
            If (Me.TxtFinalPrice.Text.Length > 0) Then
                Dim IsPriceBandLimitSet As Boolean = False

                ' When this setting is true, a price outside the limit shows a warning and is
                ' still accepted. When it is false, the price is rejected and no row is
                ' recalculated.
                IsPriceBandLimitSet = CBool(FendarenServices.UtilityService.GetCompanySetting("RSWarningPriceLimit"))

                Dim bValidPrice As Boolean = False

                Dim p_dPriceLimit As Double
                p_dPriceLimit = 0
                ' Only DT(0) is inspected, so DT must hold at least one row; an empty table throws
                ' and ends up in the exception handler. "SP" rows are checked against the "B"
                ' limit as an upper bound, and all other codes against the "S" limit as a lower
                ' bound.
                If DT(0)("qTrnCode") = "SP" Then
                    p_dPriceLimit = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(CmbStock.Text, "B")
                    ' A limit of -1 means none is set, so any price passes. The text box value is
                    ' compared numerically with the limit through VB's implicit conversion.
                    If ((Not (p_dPriceLimit = -1)) And (Me.TxtFinalPrice.Text > p_dPriceLimit)) Then
                        If IsPriceBandLimitSet Then
                            MessageBox.Show("Warning! Price entered over Upside Limit: " & p_dPriceLimit.ToString, "Upside Limit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            bValidPrice = True
                        Else
                            ' bValidPrice stays False on this path, so nothing below runs and the
                            ' user is put back in the price box to correct it.
                            MessageBox.Show("Price entered over Price Limit: " & p_dPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Me.TxtFinalPrice.Focus()
                            Me.TxtFinalPrice.SelectAll()
                        End If
                    Else
                        bValidPrice = True
                    End If
                Else
                    p_dPriceLimit = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(CmbStock.Text, "S")

                    ' Mirror of the upside check: with a limit of 10.00, a price of 9.50 is
                    ' rejected or warned about, while 10.00 passes.
                    If ((Not (p_dPriceLimit = -1)) And (Me.TxtFinalPrice.Text < p_dPriceLimit)) Then
                        If IsPriceBandLimitSet Then
                            MessageBox.Show("Warning! Price entered below Downside Limit: " & p_dPriceLimit.ToString, "Downside Limit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            bValidPrice = True
                        Else
                            MessageBox.Show("Price entered below Price Limit: " & p_dPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Me.TxtFinalPrice.Focus()
                            Me.TxtFinalPrice.SelectAll()
                        End If
                    Else
                        bValidPrice = True
                    End If
                End If

                If (bValidPrice) Then
                    RefreshLimit()

                    Dim MarriedDeal As String = ""
                    Dim Ourrate As Decimal
                    Ourrate = 0
                    If Me.ChkMarriedDeal.Checked = True Then
                        MarriedDeal = "YES"
                    Else
                        MarriedDeal = "NO"
                    End If
                    ' The special rate goes to the brokerage calculation unchanged for every row.
                    ' Non-numeric text makes CDec throw and the exception handler takes over.
                    Ourrate = CDec(Me.TxtSpecRate.Text)

                    'Calculate all fees
                    For i As Integer = 0 To DT.Rows.Count - 1
                        Dim IsBlock As String = ""
                        Dim sumAllPrice As Decimal
                        sumAllPrice = 0

                        ' Rows in the same omnibus group are priced as one block: sumAllPrice is
                        ' the group's total value, including this row. For example, two G1 rows of
                        ' 100 x 10 and 200 x 10 both get sumAllPrice 3000. Rows marked "N/A" keep
                        ' sumAllPrice 0.
                        If DT.Rows(i)("OmnibusGrp").ToString = "N/A" Then
                            IsBlock = "SEPARATE"
                        Else
                            IsBlock = "BLOCK"
                            For j As Integer = 0 To DT.Rows.Count - 1
                                If DT.Rows(j)("OmnibusGrp").ToString = DT.Rows(i)("OmnibusGrp").ToString Then
                                    sumAllPrice += CDec(DT.Rows(j)("Quantity")) * CDec(DT.Rows(j)("AlloPrice"))
                                End If

                            Next
                        End If
                        ' Only rows with a positive quantity get figures; zero or negative
                        ' quantities have every amount reset to 0 in the Else branch below.
                        If DT.Rows(i)("Quantity") > 0 Then
                            Dim BuyorSell As String
                            ' The buy/sell flag comes from the control's own m_sBuySell field, not
                            ' the row, and is used only by the transaction levy call.
                            BuyorSell = IIf(m_sBuySell = "Buy", "B", "S")

                            If DT.Rows(i)("qTrnCode") = "SP" Then
                                'Gross Proceed
                                '03.05.2024
                                'Gross Proceed on SP Lastest ruling gross_proceed= (quantity * allo price) * -1
                                'for eg 200 * 11.20 = 2240 * -1  = -2240
                                DT.Rows(i)("GrossProceed") = (FendarenServices.UtilityService.CurrencyRound(CDec(DT.Rows(i)("Quantity")) * CDec(DT.Rows(i)("AlloPrice")), DT.Rows(i)("SettCurrency"))) * -1
                            Else
                                DT.Rows(i)("GrossProceed") = FendarenServices.UtilityService.CurrencyRound(CDec(DT.Rows(i)("Quantity")) * CDec(DT.Rows(i)("AlloPrice")), DT.Rows(i)("SettCurrency"))
                            End If
                            DT.Rows(i)("WSProfit") = 0
                            ' Automatic mode asks the service for each fee from the row value
                            ' (quantity x allocation price), the block flag and sumAllPrice.
                            ' OtherFee is always reset to 0 here.
                            If v_bDisableAutoCalculateFee = False Then
                                DT.Rows(i)("ClearingFee") = FendarenServices.RadarStockService.GetCalClearingFee(IsBlock, DT.Rows(i)("qCPCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("Quantity") * CDec(DT.Rows(i)("AlloPrice")), sumAllPrice, DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("StampDuty") = FendarenServices.RadarStockService.GetCalStampDutyFee(IsBlock, DT.Rows(i)("qCPCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("Quantity") * CDec(DT.Rows(i)("AlloPrice")), sumAllPrice, DT.Rows(i)("ERate"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("BrokerageFee") = FendarenServices.RadarStockService.GetCalBrokerageFee(IsBlock, DT.Rows(i)("qFundCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("qCPCode").ToString, MarriedDeal, Ourrate, DT.Rows(i)("Quantity") * CDec(DT.Rows(i)("AlloPrice")), sumAllPrice, DT.Rows(i)("Quantity"), DT.Rows(i)("SettCurrency")) + CDec(DT.Rows(i)("WSProfit"))
                                DT.Rows(i)("OtherFee") = 0

                                ' The tax rate for code "BROFEEEQ" depends on the counterparty's
                                ' country, looked up through the counterparty code, plus the trade
                                ' date, fund, stock and counterparty.
                                Dim p_sBCountryDesc As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT.Rows(i)("qCPCode").ToString, "")
                                Dim dTaxRate1 As Decimal = CDec(FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", Me.DtTradeDate.DateTime, p_sBCountryDesc, DT.Rows(i)("qFundCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("qCPCode").ToString))
                                ' VAT is brokerage times the rate, rounded to 2 places away from
                                ' zero, then currency-rounded. Brokerage 12.345 at 0.07 gives
                                ' 0.86415, which becomes 0.86.
                                DT.Rows(i)("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round(DT.Rows(i)("BrokerageFee") * dTaxRate1, 2, MidpointRounding.AwayFromZero), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("GSTRevCharge") = 0

                                DT.Rows(i)("VATF") = FendarenServices.RadarStockService.GetCalVATF(IsBlock, DT.Rows(i)("qCPCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("Quantity") * CDec(DT.Rows(i)("AlloPrice")), sumAllPrice, DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("SalesTax") = FendarenServices.RadarStockService.GetCalSalesTax(IsBlock, DT.Rows(i)("qCPCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("Quantity") * CDec(DT.Rows(i)("AlloPrice")), sumAllPrice, DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("TransactionLevy") = FendarenServices.RadarStockService.GetCalTransactionLevy(BuyorSell, IsBlock, DT.Rows(i)("qCPCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("Quantity") * CDec(DT.Rows(i)("AlloPrice")), sumAllPrice, DT.Rows(i)("SettCurrency"))
                            Else
                                ' In manual mode VAT is refreshed only after an edit to
                                ' BrokerageFee, ClearingFee or OtherFee. It uses the brokerage as
                                ' entered, before the rounding just below.
                                If v_sColumnName = "BrokerageFee" Or v_sColumnName = "ClearingFee" Or v_sColumnName = "OtherFee" Then
                                    Dim p_sBCountryDesc As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT.Rows(i)("qCPCode").ToString, "")
                                    Dim dTaxRate1 As Decimal = CDec(FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", Me.DtTradeDate.DateTime, p_sBCountryDesc, DT.Rows(i)("qFundCode").ToString, DT.Rows(i)("qStockCode").ToString, DT.Rows(i)("qCPCode").ToString))
                                    DT.Rows(i)("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round(DT.Rows(i)("BrokerageFee") * dTaxRate1, 2, MidpointRounding.AwayFromZero), DT.Rows(i)("SettCurrency"))
                                    DT.Rows(i)("GSTRevCharge") = 0
                                End If

                                ' Manually entered amounts are only rounded to the settlement
                                ' currency here; none of them is recalculated.
                                DT.Rows(i)("ClearingFee") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("ClearingFee"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("StampDuty") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("StampDuty"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("BrokerageFee") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("BrokerageFee"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("VAT") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("VAT"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("OtherFee") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("OtherFee"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("VATF") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("VATF"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("SalesTax") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("SalesTax"), DT.Rows(i)("SettCurrency"))
                                DT.Rows(i)("TransactionLevy") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i)("TransactionLevy"), DT.Rows(i)("SettCurrency"))
                            End If

                            ' For "SP" rows, fees are added to the trade value and the total is
                            ' negated. For example, 200 x 11.20 = 2240 plus 10 in fees gives
                            ' -2250.
                            If DT.Rows(i)("qTrnCode") = "SP" Then
                                'Net Proceed
                                DT.Rows(i)("NetProceed") = (FendarenServices.UtilityService.CurrencyRound(CDec(DT.Rows(i)("Quantity")) * CDec(DT.Rows(i)("AlloPrice")) + DT.Rows(i)("BrokerageFee") + DT.Rows(i)("ClearingFee") + DT.Rows(i)("StampDuty") + DT.Rows(i)("OtherFee") + DT.Rows(i)("VAT") + DT.Rows(i)("VATF") + DT.Rows(i)("SalesTax") + DT.Rows(i)("TransactionLevy"), DT.Rows(i)("SettCurrency"))) * -1
                            Else
                                ' All other codes subtract the fees from the trade value. The same
                                ' 2240 with 10 in fees gives 2230.
                                DT.Rows(i)("NetProceed") = (FendarenServices.UtilityService.CurrencyRound(CDec(DT.Rows(i)("Quantity")) * CDec(DT.Rows(i)("AlloPrice")) - (DT.Rows(i)("BrokerageFee") + DT.Rows(i)("ClearingFee") + DT.Rows(i)("StampDuty") + DT.Rows(i)("OtherFee") + DT.Rows(i)("VAT") + DT.Rows(i)("VATF") + DT.Rows(i)("SalesTax") + DT.Rows(i)("TransactionLevy")), DT.Rows(i)("SettCurrency")))
                            End If

                        Else

                            ' A non-positive quantity clears every fee, tax and proceed column, so
                            ' stale figures from an earlier quantity don't remain.
                            DT.Rows(i)("WSProfit") = 0
                            DT.Rows(i)("ClearingFee") = 0
                            DT.Rows(i)("StampDuty") = 0
                            DT.Rows(i)("BrokerageFee") = 0
                            DT.Rows(i)("OtherFee") = 0
                            DT.Rows(i)("VAT") = 0
                            DT.Rows(i)("VATF") = 0
                            DT.Rows(i)("SalesTax") = 0
                            DT.Rows(i)("TransactionLevy") = 0
                            DT.Rows(i)("GSTRevCharge") = 0

                            DT.Rows(i)("GrossProceed") = 0
                            DT.Rows(i)("NetProceed") = 0
                            DT.Rows(i)("WSSettledValue") = 0
                        End If
                    Next

                    ' The grid is set to Nothing before DT is assigned again, so the grid rebinds
                    ' and shows the values changed in place.
                    Me.GridOrderAllocation.DataSource = Nothing
                    Me.GridOrderAllocation.DataSource = DT
                    Me.GridOrderAllocation.Update()

                    Me.GridView.BestFitColumns()

                    Me.GridView.Focus()
                    'Refresh Daily Threshold
                    RefreshDailyThreshold()
                End If
            End If
        Catch ex As Exception
            ' The policy decides whether the exception is rethrown to the caller. When it returns
            ' False, the error is treated as handled and the method just returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub
End Class
