' Validates the final price typed on the reallocation control against a stock price limit, then
' recalculates each allocation row's fees and proceeds in the shared DT table. The price check
' comes first, and the recalculation runs only when it passes. The company setting
' RSWarningPriceLimit decides whether a breach is a warning that still proceeds or an error that
' stops. The row loop reads omnibus grouping across the whole table, so every row's quantity and
' AlloPrice must be set before it runs. The limit and threshold refreshes then run around the loop
' in a fixed order.
Imports FendarenConstant.Constants
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Pass v_bDisableAutoCalculateFee = True to keep the fee values already in the rows and only
    ''' round them. v_sColumnName names the fee column the user edited, and it decides whether VAT
    ''' is recomputed.
    ''' </summary>
    Private Sub ValidateTranPrice(Optional ByVal v_bDisableAutoCalculateFee As Boolean = False, Optional ByVal v_sColumnName As String = "")
        Try
            ' An empty final price skips everything, so neither validation nor recalculation
            ' happens until a value is entered.
            If TxtFinalPrice.Text.Length > 0 Then
                Dim bEnable As Boolean = False

                ' True turns a limit breach into a warning that still lets the recalculation run.
                ' False makes it an error that blocks the recalculation.
                bEnable = FendarenServices.UtilityService.GetCompanySetting("RSWarningPriceLimit")

                ' bValid stays False only on an error-mode breach. That is the one path that skips
                ' all recalculation below.
                Dim bValid As Boolean = False
                Dim dPriceLimit As Double = 0

                ' The first row's qTrnCode chooses which limit applies to the whole table. SP is
                ' checked against the "B" limit as a ceiling, and every other code against the "S"
                ' limit as a floor.
                If DT(0).Item("qTrnCode") = "SP" Then
                    dPriceLimit = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(CmbStock.Text, "B")

                    ' A limit of -1 means no limit is set, so the price is accepted. Because And
                    ' does not short-circuit, CDbl still parses the text here, and non-numeric
                    ' text goes to the Catch block.
                    If Not dPriceLimit = -1 And CDbl(TxtFinalPrice.Text) > dPriceLimit Then
                        If bEnable Then
                            MessageBox.Show("Price entered over Upside Limit: " & dPriceLimit.ToString, "Upside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            bValid = True
                        Else
                            MessageBox.Show("Price entered over Price Limit: " & dPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' Focus goes back to the price and its text is selected so the user
                            ' can retype it. bValid stays False.
                            TxtFinalPrice.Focus()
                            TxtFinalPrice.SelectAll()
                        End If
                    Else
                        bValid = True
                    End If
                Else
                    dPriceLimit = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(CmbStock.Text, "S")

                    ' This mirrors the SP branch for a floor. For example, with a limit of 9.50, a
                    ' price of 9.40 is a breach and 9.50 is accepted.
                    If Not dPriceLimit = -1 And CDbl(TxtFinalPrice.Text) < dPriceLimit Then
                        If bEnable Then
                            MessageBox.Show("Price entered below Downside Limit: " & dPriceLimit.ToString, "Downside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            bValid = True
                        Else
                            MessageBox.Show("Price entered below Price Limit: " & dPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            TxtFinalPrice.Focus()
                            TxtFinalPrice.SelectAll()
                        End If
                    Else
                        bValid = True
                    End If
                End If

                If bValid Then

                    ' The limit is refreshed before the rows are recalculated, and
                    ' IncludeUsedLimit runs after the loop.
                    RefreshLimit()

                    Dim v_sDeal As String = ""
                    Dim v_dSpecRate As Decimal = 0
                    If ChkMarriedDeal.Checked Then
                        v_sDeal = "YES"
                    Else
                        v_sDeal = "NO"
                    End If

                    ' The special rate is parsed once for all rows. Non-numeric text throws here
                    ' and goes to the exception policy.
                    v_dSpecRate = CDec(TxtSpecRate.Text)

                    For iRowIndex As Integer = 0 To DT.Rows.Count - 1
                        Dim sOmnibus As String = ""
                        Dim x_Amount As Decimal = 0

                        ' Rows whose OmnibusGrp is "N/A" are priced on their own (SEPARATE) with
                        ' x_Amount left at 0. All other rows are priced as a BLOCK.
                        If DT(iRowIndex).Item("OmnibusGrp").ToString = "N/A" Then
                            sOmnibus = "SEPARATE"
                        Else
                            sOmnibus = "BLOCK"

                            ' x_Amount is the total value of every row in the same group, this row
                            ' included. For example, group rows of 100 at 10 and 200 at 10 give
                            ' 3000 to each of them.
                            For i_subRowIndex As Integer = 0 To DT.Rows.Count - 1
                                If DT(i_subRowIndex).Item("OmnibusGrp").ToString = DT(iRowIndex).Item("OmnibusGrp").ToString Then
                                    x_Amount = x_Amount + (CDec(DT(i_subRowIndex).Item("Quantity")) * CDec(DT(i_subRowIndex).Item("AlloPrice")))
                                End If
                            Next
                        End If

                        ' Only rows with a positive quantity get fees. Rows with zero or negative
                        ' quantity have their fees cleared in the Else branch.
                        If DT(iRowIndex).Item("Quantity") > 0 Then
                            Dim sBuySell As String = IIf(m_sBuySell = "Buy", "B", "S")

                            ' WSProfit is reset before it is added into BrokerageFee below, so
                            ' here it contributes zero.
                            DT(iRowIndex).Item("WSProfit") = 0

                            If Not v_bDisableAutoCalculateFee Then

                                ' Each fee service receives the omnibus mode, the row's own value
                                ' (Quantity × AlloPrice), the group total, and the settlement
                                ' currency. The service then returns the fee for that row.
                                DT(iRowIndex).Item("ClearingFee") = FendarenServices.RadarStockService.GetCalClearingFee(sOmnibus, DT(iRowIndex).Item("qCPCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("Quantity") * CDec(DT(iRowIndex).Item("AlloPrice")), Convert.ToDouble(x_Amount), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("StampDuty") = FendarenServices.RadarStockService.GetCalStampDutyFee(sOmnibus, DT(iRowIndex).Item("qCPCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("Quantity") * CDec(DT(iRowIndex).Item("AlloPrice")), Convert.ToDouble(x_Amount), DT(iRowIndex).Item("ERate"), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("BrokerageFee") = FendarenServices.RadarStockService.GetCalBrokerageFee(sOmnibus, DT(iRowIndex).Item("qFundCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("qCPCode").ToString, v_sDeal, Convert.ToDouble(v_dSpecRate), DT(iRowIndex).Item("Quantity") * CDec(DT(iRowIndex).Item("AlloPrice")), Convert.ToDouble(x_Amount), DT(iRowIndex).Item("Quantity"), CStr(DT(iRowIndex).Item("SettCurrency"))) + Convert.ToDouble(CDec(DT(iRowIndex).Item("WSProfit")))
                                DT(iRowIndex).Item("OtherFee") = 0

                                ' The counterparty's country and the trade date select the VAT
                                ' rate for code BROFEEEQ. That rate applies to the brokerage fee
                                ' only.
                                Dim v_sCountry As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT(iRowIndex).Item("qCPCode").ToString, "")
                                Dim v_dVATRate As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", CDate(DtTradeDate.EditValue), v_sCountry, DT(iRowIndex).Item("qFundCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("qCPCode").ToString)

                                ' VAT is rounded to 2 decimals away from zero and then to the
                                ' currency. For example, 10.125 × 0.07 = 0.70875 gives 0.71.
                                DT(iRowIndex).Item("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round(DT(iRowIndex).Item("BrokerageFee") * v_dVATRate, 2, MidpointRounding.AwayFromZero), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("GSTRevCharge") = 0
                                DT(iRowIndex).Item("VATF") = FendarenServices.RadarStockService.GetCalVATF(sOmnibus, DT(iRowIndex).Item("qCPCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("Quantity") * CDec(DT(iRowIndex).Item("AlloPrice")), Convert.ToDouble(x_Amount), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("SalesTax") = FendarenServices.RadarStockService.GetCalSalesTax(sOmnibus, DT(iRowIndex).Item("qCPCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("Quantity") * CDec(DT(iRowIndex).Item("AlloPrice")), Convert.ToDouble(x_Amount), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("TransactionLevy") = FendarenServices.RadarStockService.GetCalTransactionLevy(sBuySell, sOmnibus, DT(iRowIndex).Item("qCPCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("Quantity") * CDec(DT(iRowIndex).Item("AlloPrice")), Convert.ToDouble(x_Amount), CStr(DT(iRowIndex).Item("SettCurrency")))
                            Else
                                ' VAT follows the brokerage fee, so it is recomputed only when the
                                ' user edited a fee column. Edits elsewhere keep the existing VAT.
                                If v_sColumnName = "BrokerageFee" Or v_sColumnName = "ClearingFee" Or v_sColumnName = "OtherFee" Then
                                    Dim v_sCountry As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT(iRowIndex).Item("qCPCode").ToString, "")
                                    Dim v_dVATRate As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", CDate(DtTradeDate.EditValue), v_sCountry, DT(iRowIndex).Item("qFundCode").ToString, DT(iRowIndex).Item("qStockCode").ToString, DT(iRowIndex).Item("qCPCode").ToString)

                                    DT(iRowIndex).Item("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round(DT(iRowIndex).Item("BrokerageFee") * v_dVATRate, 2, MidpointRounding.AwayFromZero), CStr(DT(iRowIndex).Item("SettCurrency")))
                                    DT(iRowIndex).Item("GSTRevCharge") = 0
                                End If

                                ' In manual mode, the fees are currency-rounded as entered so the
                                ' proceeds below add up rounded figures.
                                DT(iRowIndex).Item("ClearingFee") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("ClearingFee")), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("StampDuty") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("StampDuty")), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("BrokerageFee") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("BrokerageFee")), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("VAT") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("VAT")), CStr(DT(iRowIndex).Item("SettCurrency")))

                                DT(iRowIndex).Item("OtherFee") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("OtherFee")), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("VATF") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("VATF")), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("SalesTax") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("SalesTax")), CStr(DT(iRowIndex).Item("SettCurrency")))
                                DT(iRowIndex).Item("TransactionLevy") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(iRowIndex).Item("TransactionLevy")), CStr(DT(iRowIndex).Item("SettCurrency")))
                            End If

                            ' SP rows are stored as negatives, with fees added to the cost. For
                            ' example, 100 × 10 plus 15 in fees gives Gross -1000 and Net -1015.
                            If DT(iRowIndex).Item("qTrnCode") = "SP" Then
                                DT(iRowIndex).Item("GrossProceed") = FendarenServices.UtilityService.CurrencyRound((CDec(DT(iRowIndex).Item("Quantity")) * CDec(DT(iRowIndex).Item("AlloPrice"))), CStr(DT(iRowIndex).Item("SettCurrency"))) * -1
                                DT(iRowIndex).Item("NetProceed") = FendarenServices.UtilityService.CurrencyRound((CDec(DT(iRowIndex).Item("Quantity")) * CDec(DT(iRowIndex).Item("AlloPrice"))) + DT(iRowIndex).Item("BrokerageFee") + DT(iRowIndex).Item("ClearingFee") + DT(iRowIndex).Item("StampDuty") + DT(iRowIndex).Item("OtherFee") + DT(iRowIndex).Item("VAT") + DT(iRowIndex).Item("VATF") + DT(iRowIndex).Item("SalesTax") + DT(iRowIndex).Item("TransactionLevy"), CStr(DT(iRowIndex).Item("SettCurrency"))) * -1
                            Else
                                DT(iRowIndex).Item("GrossProceed") = FendarenServices.UtilityService.CurrencyRound((CDec(DT(iRowIndex).Item("Quantity")) * CDec(DT(iRowIndex).Item("AlloPrice"))), CStr(DT(iRowIndex).Item("SettCurrency")))
                                ' Other codes subtract the fees from the value. The same figures
                                ' give Gross 1000 and Net 985.
                                DT(iRowIndex).Item("NetProceed") = FendarenServices.UtilityService.CurrencyRound((CDec(DT(iRowIndex).Item("Quantity")) * CDec(DT(iRowIndex).Item("AlloPrice"))) - (DT(iRowIndex).Item("BrokerageFee") + DT(iRowIndex).Item("ClearingFee") + DT(iRowIndex).Item("StampDuty") + DT(iRowIndex).Item("OtherFee") + DT(iRowIndex).Item("VAT") + DT(iRowIndex).Item("VATF") + DT(iRowIndex).Item("SalesTax") + DT(iRowIndex).Item("TransactionLevy")), CStr(DT(iRowIndex).Item("SettCurrency")))
                            End If
                        Else
                            ' OtherFee and GrossProceed are not reset here, so they keep whatever
                            ' the row already held.
                            DT(iRowIndex).Item("WSProfit") = 0
                            DT(iRowIndex).Item("ClearingFee") = 0
                            DT(iRowIndex).Item("StampDuty") = 0
                            DT(iRowIndex).Item("VAT") = 0
                            DT(iRowIndex).Item("VATF") = 0
                            DT(iRowIndex).Item("SalesTax") = 0
                            DT(iRowIndex).Item("TransactionLevy") = 0
                            DT(iRowIndex).Item("GSTRevCharge") = 0
                            DT(iRowIndex).Item("BrokerageFee") = 0
                            DT(iRowIndex).Item("NetProceed") = 0
                        End If

                    Next

                    ' This runs only after every row has fresh proceeds, followed by the grid
                    ' repaint and the daily threshold refresh.
                    IncludeUsedLimit()

                    GridOrderAllocation.Update()

                    RefreshDailyThreshold()
                    GridView.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            ' HandleException returning True means the PresentationPolicy asks for a rethrow.
            ' Otherwise the error is absorbed and the method simply returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
