' Recalculates the money columns of one allocation row in the DT table after its quantity, price
' or a fee changes, then rebinds the grid so the new values appear. The method reads screen inputs
' (married-deal box, special rate, trade date) and the row's own columns. It then either asks the
' fee services for each charge or keeps and rounds fees typed by hand. From these it derives gross
' proceeds, net proceeds and the settled value. Rows that share an omnibus group are priced as a
' block against the group's summed consideration, and limits are refreshed before the work and the
' daily threshold after it.
Imports DevExpress.XtraEditors
Imports FendarenCommonLib
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.FendarenServices.UtilityService
Imports FendarenServiceRef.FendarenServices.RadarStockService
Imports FendarenServiceRef.FendarenServices.Entities
Imports DevExpress.XtraPrinting
Imports FendarenCommonLib.CommonUtils
Imports DevExpress.XtraEditors.Repository

Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' i_Row indexes DT.Rows. When v_bDisableAutoCalculateFee is True, the fees already in the row
    ''' are kept and only rounded, and v_sColumnName names the edited column so VAT can be rebuilt
    ''' when a fee it depends on changed.
    ''' </summary>
    Private Sub ValidateTranPriceSingleRow(ByVal i_Row As Integer, Optional ByVal v_bDisableAutoCalculateFee As Boolean = False, Optional ByVal v_sColumnName As String = "")
        Try

            RefreshLimit()

            Dim v_sMarriedDealOmni As String = ""
            Dim v_dSpecialRate As Decimal = 0

            ' The married-deal flag reaches the brokerage service as the text "YES" or "NO", not
            ' as a Boolean.
            If ChkMarriedDeal.Checked = True Then
                v_sMarriedDealOmni = "YES"
            Else
                v_sMarriedDealOmni = "NO"
            End If
            ' CDec throws on empty or non-numeric text; this happens before any row column is
            ' written, so the row stays untouched and the error goes to the Catch block.
            v_dSpecialRate = CDec(TxtSpecRate.Text)

            Dim v_sGroupType As String = ""
            Dim v_dTotalQty As Decimal = 0

            ' "N/A" marks a row outside any omnibus group, which is priced alone as "SEPARATE"
            ' with a group total of 0.
            If DT.Rows(i_Row)("OmnibusGrp").ToString = "N/A" Then
                v_sGroupType = "SEPARATE"
            Else
                v_sGroupType = "BLOCK"
                ' Every row with the same group, this one included, adds quantity times price, so
                ' the total is consideration rather than a share count; for example, 100 at 2 plus
                ' 50 at 4 gives 400.
                For v_iRow As Integer = 0 To DT.Rows.Count - 1
                    If DT.Rows(v_iRow)("OmnibusGrp").ToString = DT.Rows(i_Row)("OmnibusGrp").ToString Then
                        v_dTotalQty += CDec(DT.Rows(v_iRow)("Quantity")) * CDec(DT.Rows(v_iRow)("AlloPrice"))
                    End If
                Next
            End If

            ' Only a positive quantity is priced; zero or a negative quantity falls to the branch
            ' that clears every fee and result.
            If DT.Rows(i_Row)("Quantity") > 0 Then
                ' Any value of m_sBuySell other than "Buy" becomes "S"; this code is used only by
                ' the transaction levy call.
                Dim v_sBuySell As String = IIf(m_sBuySell = "Buy", "B", "S")

                ' "SP" rows carry negative gross proceeds: 100 at 2.5 gives 250, stored as -250.
                If DT.Rows(i_Row)("qTrnCode") = "SP" Then
                    DT.Rows(i_Row)("GrossProceed") = FendarenServices.UtilityService.CurrencyRound(CDbl(CDec(DT.Rows(i_Row)("Quantity")) * CDec(DT.Rows(i_Row)("AlloPrice"))), DT.Rows(i_Row)("SettCurrency")) * -1
                Else
                    DT.Rows(i_Row)("GrossProceed") = FendarenServices.UtilityService.CurrencyRound(CDbl(CDec(DT.Rows(i_Row)("Quantity")) * CDec(DT.Rows(i_Row)("AlloPrice"))), DT.Rows(i_Row)("SettCurrency"))
                End If

                ' WSProfit is zeroed before brokerage is computed, so the WSProfit added to the
                ' brokerage fee below adds nothing on this path.
                DT.Rows(i_Row)("WSProfit") = 0

                If v_bDisableAutoCalculateFee = False Then
                    ' Each fee service gets the group type, this row's consideration and the group
                    ' total, so block rows can be charged against the whole group.
                    DT.Rows(i_Row)("ClearingFee") = FendarenServices.RadarStockService.GetCalClearingFee(v_sGroupType, DT.Rows(i_Row)("qCPCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, CDbl(DT.Rows(i_Row)("Quantity") * CDec(DT.Rows(i_Row)("AlloPrice"))), v_dTotalQty, DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("StampDuty") = FendarenServices.RadarStockService.GetCalStampDutyFee(v_sGroupType, DT.Rows(i_Row)("qCPCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, CDbl(DT.Rows(i_Row)("Quantity") * CDec(DT.Rows(i_Row)("AlloPrice"))), v_dTotalQty, DT.Rows(i_Row)("ERate"), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("BrokerageFee") = FendarenServices.RadarStockService.GetCalBrokerageFee(v_sGroupType, DT.Rows(i_Row)("qFundCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, DT.Rows(i_Row)("qCPCode").ToString, v_sMarriedDealOmni, CDbl(v_dSpecialRate), CDbl(DT.Rows(i_Row)("Quantity") * CDec(DT.Rows(i_Row)("AlloPrice"))), v_dTotalQty, DT.Rows(i_Row)("Quantity"), DT.Rows(i_Row)("SettCurrency")) + CDec(DT.Rows(i_Row)("WSProfit"))
                    DT.Rows(i_Row)("OtherFee") = 0
                    ' The counterparty's country and the trade date select the tax rate applied to
                    ' brokerage to give VAT.
                    Dim v_sCountry As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT.Rows(i_Row)("qCPCode").ToString, "")
                    Dim v_dTaxRate As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", DtTradeDate.DateTime, v_sCountry, DT.Rows(i_Row)("qFundCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, DT.Rows(i_Row)("qCPCode").ToString)
                    ' VAT is brokerage times the rate, rounded to two places away from zero and
                    ' then to the settlement currency; 123.45 at 0.07 gives 8.6415, stored as
                    ' 8.64.
                    DT.Rows(i_Row)("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round((DT.Rows(i_Row)("BrokerageFee") * v_dTaxRate), 2, MidpointRounding.AwayFromZero), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("GSTRevCharge") = 0
                    DT.Rows(i_Row)("VATF") = FendarenServices.RadarStockService.GetCalVATF(v_sGroupType, DT.Rows(i_Row)("qCPCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, CDbl(DT.Rows(i_Row)("Quantity") * CDec(DT.Rows(i_Row)("AlloPrice"))), v_dTotalQty, DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("SalesTax") = FendarenServices.RadarStockService.GetCalSalesTax(v_sGroupType, DT.Rows(i_Row)("qCPCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, CDbl(DT.Rows(i_Row)("Quantity") * CDec(DT.Rows(i_Row)("AlloPrice"))), v_dTotalQty, DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("TransactionLevy") = FendarenServices.RadarStockService.GetCalTransactionLevy(v_sBuySell, v_sGroupType, DT.Rows(i_Row)("qCPCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, CDbl(DT.Rows(i_Row)("Quantity") * CDec(DT.Rows(i_Row)("AlloPrice"))), v_dTotalQty, DT.Rows(i_Row)("SettCurrency"))
                Else
                    ' In manual mode VAT is rebuilt only after an edit to brokerage, clearing or
                    ' other fee, although only brokerage feeds it; an edit to VAT itself keeps the
                    ' typed value.
                    If v_sColumnName = "BrokerageFee" Or v_sColumnName = "ClearingFee" Or v_sColumnName = "OtherFee" Then
                        Dim v_sCountry As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DT.Rows(i_Row)("qCPCode").ToString, "")
                        Dim v_dTaxRate As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", DtTradeDate.DateTime, v_sCountry, DT.Rows(i_Row)("qFundCode").ToString, DT.Rows(i_Row)("qStockCode").ToString, DT.Rows(i_Row)("qCPCode").ToString)
                        DT.Rows(i_Row)("VAT") = FendarenServices.UtilityService.CurrencyRound(Math.Round((DT.Rows(i_Row)("BrokerageFee") * v_dTaxRate), 2, MidpointRounding.AwayFromZero), DT.Rows(i_Row)("SettCurrency"))
                        DT.Rows(i_Row)("GSTRevCharge") = 0
                    End If
                    ' Every hand-entered fee is rounded to the settlement currency, so the net
                    ' proceeds below add up rounded amounts.
                    DT.Rows(i_Row)("ClearingFee") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("ClearingFee")), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("StampDuty") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("StampDuty")), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("BrokerageFee") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("BrokerageFee")), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("VAT") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("VAT")), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("OtherFee") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("OtherFee")), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("VATF") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("VATF")), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("SalesTax") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("SalesTax")), DT.Rows(i_Row)("SettCurrency"))
                    DT.Rows(i_Row)("TransactionLevy") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT.Rows(i_Row)("TransactionLevy")), DT.Rows(i_Row)("SettCurrency"))
                End If

                ' For "SP" the fees are added to consideration and the result is negated; for
                ' other codes they are subtracted. With consideration 1000 and fees of 12, "SP"
                ' gives -1012 and other codes give 988. GSTRevCharge is not part of the sum.
                If DT.Rows(i_Row)("qTrnCode") = "SP" Then
                    DT.Rows(i_Row)("NetProceed") = FendarenServices.UtilityService.CurrencyRound(CDec(DT.Rows(i_Row)("Quantity")) * CDec(DT.Rows(i_Row)("AlloPrice")) + DT.Rows(i_Row)("BrokerageFee") + DT.Rows(i_Row)("ClearingFee") + DT.Rows(i_Row)("StampDuty") + DT.Rows(i_Row)("OtherFee") + DT.Rows(i_Row)("VAT") + DT.Rows(i_Row)("VATF") + DT.Rows(i_Row)("SalesTax") + DT.Rows(i_Row)("TransactionLevy"), DT.Rows(i_Row)("SettCurrency")) * -1
                Else
                    DT.Rows(i_Row)("NetProceed") = FendarenServices.UtilityService.CurrencyRound(CDec(DT.Rows(i_Row)("Quantity")) * CDec(DT.Rows(i_Row)("AlloPrice")) - (DT.Rows(i_Row)("BrokerageFee") + DT.Rows(i_Row)("ClearingFee") + DT.Rows(i_Row)("StampDuty") + DT.Rows(i_Row)("OtherFee") + DT.Rows(i_Row)("VAT") + DT.Rows(i_Row)("VATF") + DT.Rows(i_Row)("SalesTax") + DT.Rows(i_Row)("TransactionLevy")), DT.Rows(i_Row)("SettCurrency"))
                End If

                ' Pool fund allocation always converts net proceeds to the fund currency;
                ' otherwise the company's SettlementMode setting decides.
                If bPoolFundAllocation = True Then
                    ' A rate of 1 or more (or zero) is multiplied and a smaller rate is divided.
                    ' So 4 and 0.25 both turn 100 into 400 in the fund currency.
                    If DT.Rows(i_Row)("ERate") >= 1 OrElse DT.Rows(i_Row)("ERate") = 0 Then
                        DT.Rows(i_Row)("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i_Row)("NetProceed") * DT.Rows(i_Row)("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT.Rows(i_Row)("qFundCode")))
                    Else
                        DT.Rows(i_Row)("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i_Row)("NetProceed") / DT.Rows(i_Row)("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT.Rows(i_Row)("qFundCode")))
                    End If
                ElseIf CInt(FendarenServices.UtilityService.GetCompanySetting("SettlementMode")) = 0 Then
                    ' With settlement mode 0, no settled value is kept for the row.
                    DT.Rows(i_Row)("WSSettledValue") = 0
                Else
                    ' The same conversion as the pool fund case; an ERate of 0 takes the multiply
                    ' path and yields 0.
                    If DT.Rows(i_Row)("ERate") >= 1 OrElse DT.Rows(i_Row)("ERate") = 0 Then
                        DT.Rows(i_Row)("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i_Row)("NetProceed") * DT.Rows(i_Row)("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT.Rows(i_Row)("qFundCode")))
                    Else
                        DT.Rows(i_Row)("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT.Rows(i_Row)("NetProceed") / DT.Rows(i_Row)("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT.Rows(i_Row)("qFundCode")))
                    End If
                End If

            Else

                ' Every fee and result is cleared here, but GrossProceed keeps whatever value it
                ' held before.
                DT.Rows(i_Row)("WSProfit") = 0
                DT.Rows(i_Row)("ClearingFee") = 0
                DT.Rows(i_Row)("StampDuty") = 0
                DT.Rows(i_Row)("BrokerageFee") = 0
                DT.Rows(i_Row)("OtherFee") = 0
                DT.Rows(i_Row)("VAT") = 0
                DT.Rows(i_Row)("VATF") = 0
                DT.Rows(i_Row)("SalesTax") = 0
                DT.Rows(i_Row)("TransactionLevy") = 0
                DT.Rows(i_Row)("GSTRevCharge") = 0
                DT.Rows(i_Row)("NetProceed") = 0
                DT.Rows(i_Row)("WSSettledValue") = 0

            End If

            ' Clearing DataSource and then setting it back makes the grid rebind to DT and show
            ' the changed columns; BestFitColumns then resizes columns for the new widths.
            GridOrderAllocation.DataSource = Nothing
            GridOrderAllocation.DataSource = DT
            GridView.Focus()
            GridOrderAllocation.Update()
            GridView.BestFitColumns()
            ' Runs only after the row and the grid have been updated, and is skipped if any
            ' earlier step threw.
            RefreshDailyThreshold()

        Catch ex As Exception
            ' The exception is rethrown only when the handling policy asks for it; otherwise it is
            ' absorbed and the row keeps any columns already written.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
