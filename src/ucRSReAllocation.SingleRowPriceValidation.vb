' Recalculates the money columns of one allocation row in DT after its quantity, price or a fee
' changes, then rebinds GridOrderAllocation to DT so the grid shows the new values. Gross
' proceeds, fees, VAT, net proceeds and settled value are each written back into that row. Fees
' either come from RadarStockService calculations or, if the caller keeps manual fees, are only
' rounded to the settlement currency. Rows in the same OmnibusGrp are priced as one block.
' Non-positive quantities clear every computed amount.
Imports System.Data.SqlClient
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports FendarenCommon
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' i_Row is the row index in DT. When v_bDisableAutoCalculateFee is True, the fee values
    ''' already in the row are kept and only rounded. v_sColumnName matters only in that case: it
    ''' names the edited column and decides whether VAT is recomputed.
    ''' </summary>
    Private Sub ValidateTranPriceSingleRow(ByVal i_Row As Integer, Optional v_bDisableAutoCalculateFee As Boolean = False, Optional v_sColumnName As String = "")
        Try
            ' Limits are refreshed and used limits included before any row values change; the grid
            ' refresh at the end then calls RefreshDailyThreshold.
            RefreshLimit()
            IncludeUsedLimit()

            ' The married-deal checkbox reaches only the brokerage fee calculation, as the text
            ' "YES" or "NO".
            Dim sMarriedDeal As String = ""
            If ChkMarriedDeal.Checked Then
                sMarriedDeal = "YES"
            Else
                sMarriedDeal = "NO"
            End If

            ' The special rate text is converted implicitly to Decimal. Text that is not a number
            ' makes the conversion throw, and control jumps to the handler at the end before any
            ' row value is written.
            Dim dSpecRate As Decimal = TxtSpecRate.Text
            Dim sSingleDeal As String = ""

            ' dQuantity totals Quantity × AlloPrice over every row sharing this row's OmnibusGrp,
            ' including this row. For example, rows of 100 @ 2.50 and 200 @ 3.00 give 250 + 600 =
            ' 850. It stays 0 for a SEPARATE deal.
            Dim dQuantity As Decimal = 0
            ' An OmnibusGrp of "N/A" marks a row that is priced alone; any other value groups it
            ' with its peers as a BLOCK deal.
            If DT(i_Row).Item("OmnibusGrp").ToString = "N/A" Then
                sSingleDeal = "SEPARATE"
            Else
                sSingleDeal = "BLOCK"
                For l As Integer = 0 To DT.Rows.Count - 1
                    If DT(l).Item("OmnibusGrp").ToString = DT(i_Row).Item("OmnibusGrp").ToString Then
                        dQuantity = dQuantity + (CDec(DT(l).Item("Quantity")) * CDec(DT(l).Item("AlloPrice")))
                    End If
                Next
            End If

            ' Only a positive quantity is priced; zero or negative quantities fall through to the
            ' reset branch.
            If DT(i_Row).Item("Quantity") > 0 Then
                Dim sPortfolioType As String = IIf(CStr(m_sBuySell) = "Buy", "B", "S")
                ' SP rows store gross proceeds as a negative amount. For example, 100 × 2.50
                ' rounds to 250 and is stored as -250.
                If DT(i_Row).Item("qTrnCode") = "SP" Then
                    DT(i_Row).Item("GrossProceed") = FendarenServices.UtilityService.CurrencyRound((CDec(DT(i_Row).Item("Quantity")) * CDec(DT(i_Row).Item("AlloPrice"))), DT(i_Row).Item("SettCurrency")) * -1
                Else
                    DT(i_Row).Item("GrossProceed") = FendarenServices.UtilityService.CurrencyRound((CDec(DT(i_Row).Item("Quantity")) * CDec(DT(i_Row).Item("AlloPrice"))), DT(i_Row).Item("SettCurrency"))
                End If

                DT(i_Row).Item("WSProfit") = 0
                ' Automatic fees are each fetched with the deal type, this row's value (Quantity ×
                ' AlloPrice) and the group total dQuantity. OtherFee and GSTRevCharge are reset to
                ' 0 here, so manual values in those columns are lost.
                If v_bDisableAutoCalculateFee = False Then
                    DT(i_Row).Item("ClearingFee") = FendarenServices.RadarStockService.GetCalClearingFee(sSingleDeal, DT(i_Row).Item("qCPCode").ToString, DT(i_Row).Item("qStockCode").ToString, (DT(i_Row).Item("Quantity") * CDec(DT(i_Row).Item("AlloPrice"))), dQuantity, DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("StampDuty") = FendarenServices.RadarStockService.GetCalStampDutyFee(sSingleDeal, DT(i_Row).Item("qCPCode").ToString, DT(i_Row).Item("qStockCode").ToString, (DT(i_Row).Item("Quantity") * CDec(DT(i_Row).Item("AlloPrice"))), dQuantity, DT(i_Row).Item("ERate"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("BrokerageFee") = FendarenServices.RadarStockService.GetCalBrokerageFee(sSingleDeal, DT(i_Row).Item("qFundCode").ToString, DT(i_Row).Item("qStockCode").ToString, DT(i_Row).Item("qCPCode").ToString, sMarriedDeal, dSpecRate, (DT(i_Row).Item("Quantity") * CDec(DT(i_Row).Item("AlloPrice"))), dQuantity, DT(i_Row).Item("Quantity"), DT(i_Row).Item("SettCurrency")) + CDec(DT(i_Row).Item("WSProfit"))
                    DT(i_Row).Item("OtherFee") = 0
                    ' VAT uses the tax rate for code BROFEEEQ at the trade date, looked up by the
                    ' counterparty's country, fund, stock and counterparty. VAT is brokerage ×
                    ' rate, rounded to 2 places away from zero and then to the settlement
                    ' currency. For example, 12.345 × 0.07 = 0.86415 gives 0.86.
                    Dim sCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT(i_Row).Item("qCPCode").ToString, "")
                    Dim dTaxAmt As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", DtTradeDate.EditValue, sCountryCode, DT(i_Row).Item("qFundCode").ToString, DT(i_Row).Item("qStockCode").ToString, DT(i_Row).Item("qCPCode").ToString)
                    DT(i_Row).Item("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round(DT(i_Row).Item("BrokerageFee") * dTaxAmt, 2, MidpointRounding.AwayFromZero), DT(i_Row).Item("SettCurrency"))

                    DT(i_Row).Item("GSTRevCharge") = 0
                    DT(i_Row).Item("VATF") = FendarenServices.RadarStockService.GetCalVATF(sSingleDeal, DT(i_Row).Item("qCPCode").ToString, DT(i_Row).Item("qStockCode").ToString, (DT(i_Row).Item("Quantity") * CDec(DT(i_Row).Item("AlloPrice"))), dQuantity, DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("SalesTax") = FendarenServices.RadarStockService.GetCalSalesTax(sSingleDeal, DT(i_Row).Item("qCPCode").ToString, DT(i_Row).Item("qStockCode").ToString, (DT(i_Row).Item("Quantity") * CDec(DT(i_Row).Item("AlloPrice"))), dQuantity, DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("TransactionLevy") = FendarenServices.RadarStockService.GetCalTransactionLevy(m_sBuySell, sSingleDeal, DT(i_Row).Item("qCPCode").ToString, DT(i_Row).Item("qStockCode").ToString, (DT(i_Row).Item("Quantity") * CDec(DT(i_Row).Item("AlloPrice"))), dQuantity, DT(i_Row).Item("SettCurrency"))
                Else
                    ' On the manual-fee path, VAT is recomputed only after an edit to
                    ' BrokerageFee, ClearingFee or OtherFee. Edits to other columns leave the
                    ' existing VAT untouched apart from rounding.
                    If v_sColumnName = "BrokerageFee" Or v_sColumnName = "ClearingFee" Or v_sColumnName = "OtherFee" Then
                        Dim sCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT(i_Row).Item("qCPCode").ToString, "")
                        Dim dTaxAmt As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", DtTradeDate.EditValue, sCountryCode, DT(i_Row).Item("qFundCode").ToString, DT(i_Row).Item("qStockCode").ToString, DT(i_Row).Item("qCPCode").ToString)
                        DT(i_Row).Item("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round(DT(i_Row).Item("BrokerageFee") * dTaxAmt, 2, MidpointRounding.AwayFromZero), DT(i_Row).Item("SettCurrency"))
                        DT(i_Row).Item("GSTRevCharge") = 0
                    End If
                    ' Hand-entered fees are rounded to the settlement currency so that the net
                    ' proceeds below add up from currency-precision amounts.
                    DT(i_Row).Item("ClearingFee") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("ClearingFee"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("StampDuty") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("StampDuty"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("BrokerageFee") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("BrokerageFee"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("VAT") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("VAT"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("OtherFee") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("OtherFee"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("VATF") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("VATF"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("SalesTax") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("SalesTax"), DT(i_Row).Item("SettCurrency"))
                    DT(i_Row).Item("TransactionLevy") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("TransactionLevy"), DT(i_Row).Item("SettCurrency"))
                End If

                ' For SP rows, the fees are added to the traded value and the total is negated.
                ' For other rows, the fees are subtracted. For example, a value of 250 with fees
                ' of 5 gives -255 for SP and 245 otherwise.
                If DT(i_Row).Item("qTrnCode") = "SP" Then
                    DT(i_Row).Item("NetProceed") = FendarenServices.UtilityService.CurrencyRound(((CDec(DT(i_Row).Item("Quantity")) * CDec(DT(i_Row).Item("AlloPrice"))) + DT(i_Row).Item("BrokerageFee") + DT(i_Row).Item("ClearingFee") + DT(i_Row).Item("StampDuty") + DT(i_Row).Item("OtherFee") + DT(i_Row).Item("VAT") + DT(i_Row).Item("VATF") + DT(i_Row).Item("SalesTax") + DT(i_Row).Item("TransactionLevy")), DT(i_Row).Item("SettCurrency")) * -1
                Else
                    DT(i_Row).Item("NetProceed") = FendarenServices.UtilityService.CurrencyRound((CDec(DT(i_Row).Item("Quantity")) * CDec(DT(i_Row).Item("AlloPrice"))) - ((DT(i_Row).Item("BrokerageFee") + DT(i_Row).Item("ClearingFee") + DT(i_Row).Item("StampDuty") + DT(i_Row).Item("OtherFee") + DT(i_Row).Item("VAT") + DT(i_Row).Item("VATF") + DT(i_Row).Item("SalesTax") + DT(i_Row).Item("TransactionLevy"))), DT(i_Row).Item("SettCurrency"))
                End If


                If bPoolFundAllocation Then
                    ' A rate of 1 or more is multiplied, and a non-zero rate below 1 is divided into
                    ' the net proceeds; a zero rate gives 0. The result is rounded in the fund's
                    ' currency.
                    If DT(i_Row).Item("ERate") >= 1 Then
                        DT(i_Row).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("NetProceed") * DT(i_Row).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(i_Row).Item("qFundCode")))
                    ElseIf DT(i_Row).Item("ERate") <> 0 Then
                        DT(i_Row).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("NetProceed") / DT(i_Row).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(i_Row).Item("qFundCode")))
                    Else
                        DT(i_Row).Item("WSSettledValue") = 0
                    End If

                Else
                    ' Outside pooled fund allocation, a company SettlementMode of 0 forces the
                    ' settled value to 0. Any other mode applies the same ERate rule as the pooled
                    ' case, rounded in the fund's currency. A non-numeric setting makes CInt throw
                    ' into the handler.
                    If CInt(FendarenServices.UtilityService.GetCompanySetting("SettlementMode")) = 0 Then
                        DT(i_Row).Item("WSSettledValue") = 0
                    Else
                        If DT(i_Row).Item("ERate") >= 1 Then
                            DT(i_Row).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("NetProceed") * DT(i_Row).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(i_Row).Item("qFundCode")))
                        ElseIf DT(i_Row).Item("ERate") <> 0 Then
                            DT(i_Row).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(i_Row).Item("NetProceed") / DT(i_Row).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(i_Row).Item("qFundCode")))
                        Else
                            DT(i_Row).Item("WSSettledValue") = 0
                        End If
                    End If

                End If
            Else
                ' Every computed column is cleared, so that fees from an earlier positive quantity
                ' do not linger on the row.
                DT(i_Row).Item("WSProfit") = 0
                DT(i_Row).Item("ClearingFee") = 0
                DT(i_Row).Item("StampDuty") = 0
                DT(i_Row).Item("BrokerageFee") = 0
                DT(i_Row).Item("OtherFee") = 0
                DT(i_Row).Item("VAT") = 0
                DT(i_Row).Item("VATF") = 0
                DT(i_Row).Item("SalesTax") = 0
                DT(i_Row).Item("TransactionLevy") = 0
                DT(i_Row).Item("GSTRevCharge") = 0
                DT(i_Row).Item("GrossProceed") = 0
                DT(i_Row).Item("NetProceed") = 0
                DT(i_Row).Item("WSSettledValue") = 0
            End If

            ' Clearing and then reassigning DataSource makes the grid rebind to DT and display the
            ' recalculated values.
            GridOrderAllocation.DataSource = Nothing
            GridOrderAllocation.DataSource = DT
            GridOrderAllocation.Update()

            ' Column widths are refitted after rebinding because the new amounts may be wider, and
            ' focus is returned to the grid view.
            RefreshDailyThreshold()
            GridView.BestFitColumns()
            GridView.Focus()
        Catch ex As Exception
            ' The exception goes to ExceptionPolicy under PresentationPolicy and is rethrown only
            ' when that returns True. Otherwise it ends here, and any row columns already assigned
            ' before the failure keep their new values.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
