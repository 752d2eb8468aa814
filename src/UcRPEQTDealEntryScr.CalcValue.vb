' Recalculates a deal's fees, gross amount and net settlement from the values in the screen's
' editors, then writes the results back into those editors. CalcValue reads the quantity, price,
' currency and fee fields. Fees are rounded to the settlement currency when one is set. When a
' stock code is present, each fee whose editor Tag is not "O" is fetched again from the stock
' service, and a Tag of "O" keeps the value already in the editor. For SP and SZ the gross is
' negated, and the net is the gross less every fee. A new SS trade larger than dSellHolding asks
' the user to confirm a short sell.
Partial Public Class UcRPEQTDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CalcValue(Optional sender As Object = Nothing, Optional ByVal v_bMarginFlag As Boolean = False, Optional ByVal v_bBrokerageFlag As Boolean = False)
        Try
            ' Sign multiplier for the gross amount. It stays 1 unless the transaction code is SP
            ' or SZ.
            Dim iValue As Integer = 1
            Dim dUnitFaceValue, dPrice, dBrokerageFee, dClearingFee, dStampDuty, _
                dNetSettlementValue, dNetAmtSGD, dCustodyFee, dDCPFee, dGrossAmount, dGSTReverseCharge, dCap As Decimal
            Dim dNetValueSGD, dGST, dExRate, dVATF, dSalesTax, dTransactionLevy, dOtherFee As Decimal
            Dim sSettCurr, sFundCode, sStockCode, sBroCode As String
            Dim dBMargin, dWSProfit, dWSSettledValue As Decimal
            Dim sCountryCode As String
            Dim dTaxRate As Decimal
            Dim sBuySell As String
            sFundCode = CmbFundCode.EditValue
            sStockCode = CmbStockCode.EditValue
            sBroCode = CmbBrokerCode.Text
            Dim sKOWarrantsInd As String = "NO"

            dGSTReverseCharge = TxtGSTReverseCharge.EditValue

            ' With no settlement currency the fees are taken as entered; otherwise each one is
            ' rounded with CurrencyRound to that currency. These starting values stand whenever no
            ' stock code is chosen or a fee's Tag is "O".
            If IsNothing(TxtSettCurrency.EditValue) = True Or TxtSettCurrency.EditValue = "" Then
                dBrokerageFee = CalcBrokerageFee.EditValue
                dClearingFee = CalcClearingFee.EditValue
                dStampDuty = CalcStampDuty.EditValue
                dOtherFee = TxtOtherFee.EditValue
                dGST = TxtGST.EditValue
                dVATF = TxtVATF.EditValue
                dSalesTax = TxtSalesTax.EditValue
                dTransactionLevy = TxtTransactionLevy.EditValue
            Else
                dBrokerageFee = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CalcBrokerageFee.EditValue, TxtSettCurrency.EditValue)
                dClearingFee = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CalcClearingFee.EditValue, TxtSettCurrency.EditValue)
                dStampDuty = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CalcStampDuty.EditValue, TxtSettCurrency.EditValue)
                dOtherFee = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(TxtOtherFee.EditValue, TxtSettCurrency.EditValue)
                dGST = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(TxtGST.EditValue, TxtSettCurrency.EditValue)
                dVATF = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(TxtVATF.EditValue, TxtSettCurrency.EditValue)
                dSalesTax = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(TxtSalesTax.EditValue, TxtSettCurrency.EditValue)
                dTransactionLevy = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(TxtTransactionLevy.EditValue, TxtSettCurrency.EditValue)
            End If

            dBMargin = CalcBMargin.EditValue
            dWSProfit = CalcWSProfit.EditValue
            dWSSettledValue = CalcWSSettledValue.EditValue
            dUnitFaceValue = CalcUnitFaceValue.EditValue
            dPrice = CDbl(TxtPrice.EditValue)

            dCustodyFee = CalcCustodianFee.EditValue

            dExRate = CalcExRate.EditValue

            ' The base amount for the fee lookups is computed before any price override below. So
            ' 1,000 units at an entered price of 2.50 always send 2,500 to the services, even if
            ' the gross was typed in.
            dNetAmtSGD = dUnitFaceValue * dPrice

            ' An overridden gross sets the price from the gross: 2,600 over 1,000 units gives
            ' 2.60. The zero check avoids dividing by zero. The new price feeds the wholesale
            ' profit and the gross amount, but not the fee base or TxtPrice.
            If CalcGross.Tag = "O" And dUnitFaceValue <> 0 Then
                dPrice = CalcGross.EditValue / dUnitFaceValue
            End If

            ' Fees are looked up again only when a stock code is selected.
            If Len(sStockCode) > 0 Then

                ' Brokerage needs a broker code. Math.Abs keeps the stored fee positive whatever
                ' sign the service returns, as with the other looked-up fees.
                If Not sBroCode Is Nothing AndAlso Len(sBroCode) > 0 AndAlso CalcBrokerageFee.Tag <> "O" Then
                    dBrokerageFee = Math.Abs(FendarenServiceRef.FendarenServices.RadarStockService.GetCalBrokerageFee _
                    ("SEPARATE", sFundCode, sStockCode, sBroCode, sKOWarrantsInd, 0, dNetAmtSGD, 0, dUnitFaceValue, TxtSettCurrency.EditValue))

                    ' The wholesale margin is read in basis points: 25 × 1,000 × 2.50 / 10,000
                    ' gives a profit of 6.25. That profit is added to brokerage, so the GST below
                    ' is charged on it as well.
                    If FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag") = "True" Then
                        dWSProfit = dBMargin / 10000 * dUnitFaceValue * dPrice
                        If IsNothing(TxtSettCurrency.EditValue) = True Or TxtSettCurrency.EditValue = "" Then
                            dBrokerageFee = dBrokerageFee + dWSProfit
                        Else
                            dBrokerageFee = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(dBrokerageFee + dWSProfit, TxtSettCurrency.EditValue)
                        End If
                    End If
                End If

                If CalcClearingFee.Tag <> "O" Then
                    dClearingFee = Math.Abs(FendarenServiceRef.FendarenServices.RadarStockService.GetCalClearingFee _
                                    ("SEPARATE", sBroCode, sStockCode, dNetAmtSGD, 0, TxtSettCurrency.EditValue))
                End If

                ' Purchase and buy back are passed to the levy calculation as a buy, the others as a sell.
                sBuySell = IIf(GetTrnCode() = "SP" Or GetTrnCode() = "SZ", "B", "S")

                ' Unless overridden, the other fee is reset to zero rather than looked up.
                If TxtOtherFee.Tag <> "O" Then
                    dOtherFee = Math.Abs(0)
                End If

                If CalcStampDuty.Tag <> "O" Then
                    dStampDuty = Math.Abs(FendarenServiceRef.FendarenServices.RadarStockService.GetCalStampDutyFee("SEPARATE", sBroCode, sStockCode, dNetAmtSGD, 0, dExRate, TxtSettCurrency.EditValue))
                End If

                ' The GST rate comes from the broker's country and the trade date, and is applied
                ' to the brokerage as it now stands, whether computed or overridden. Rounding is
                ' to 2 places away from zero: 12.50 × 0.09 = 1.125 becomes 1.13, which is then
                ' rounded again to the settlement currency when one is set.
                If TxtGST.Tag <> "O" Then
                    Dim sBroker As String
                    ' Get CountryCode for Broker
                    sBroker = sBroCode
                    sCountryCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", sBroker, "")
                    'Get GST Tax Rate based on the trade date
                    dTaxRate = FendarenServiceRef.FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", DtpTradeDate.EditValue, sCountryCode, sFundCode, sStockCode, sBroCode)
                    If IsNothing(TxtSettCurrency.EditValue) = True Or TxtSettCurrency.EditValue = "" Then
                        dGST = Math.Round(dBrokerageFee * dTaxRate, 2, MidpointRounding.AwayFromZero)
                    Else
                        dGST = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(Math.Round(dBrokerageFee * dTaxRate, 2, MidpointRounding.AwayFromZero), TxtSettCurrency.EditValue)
                    End If
                End If

                If TxtVATF.Tag <> "O" Then
                    dVATF = Math.Abs(FendarenServiceRef.FendarenServices.RadarStockService.GetCalVATF("SEPARATE", sBroCode, sStockCode, dNetAmtSGD, 0, TxtSettCurrency.EditValue))
                End If

                If TxtSalesTax.Tag <> "O" Then
                    dSalesTax = Math.Abs(FendarenServiceRef.FendarenServices.RadarStockService.GetCalSalesTax("SEPARATE", sBroCode, sStockCode, dNetAmtSGD, 0, TxtSettCurrency.EditValue))
                End If

                ' Only the levy lookup takes the buy or sell indicator computed above.
                If TxtTransactionLevy.Tag <> "O" Then
                    dTransactionLevy = Math.Abs(FendarenServiceRef.FendarenServices.RadarStockService.GetCalTransactionLevy(sBuySell, "SEPARATE", sBroCode, sStockCode, dNetAmtSGD, 0, TxtSettCurrency.EditValue))
                End If
            End If

            ' The reverse charge read at the start is discarded; zero is always written back.
            dGSTReverseCharge = 0

            ' Without a transaction code the gross and net keep their Decimal default of zero, and
            ' those zeros are written to CalcGross and CalcNet.
            If GetTrnCode() <> "" Then
                If GetTrnCode() = "SP" Or GetTrnCode() = "SZ" Then
                    ' For SP and SZ the gross is negative, so fees deepen the outflow. For
                    ' example, 1,000 × 2.50 with 10.00 in fees gives a net of -2,510.00. For other
                    ' codes the net is 2,490.00.
                    iValue = -1
                End If

                If IsNothing(TxtSettCurrency.EditValue) = True Or TxtSettCurrency.EditValue = "" Then
                    dGrossAmount = dUnitFaceValue * dPrice * iValue
                Else
                    ' Rounding to the currency happens before the sign flip, so SP and SZ get the
                    ' same magnitude as other codes.
                    dGrossAmount = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(dUnitFaceValue * dPrice, TxtSettCurrency.EditValue) * iValue
                End If

                dCap = dGrossAmount

                ' Every fee is subtracted. Fees are normally positive, so the net falls for
                ' ordinary codes and grows more negative for SP and SZ.
                dNetSettlementValue = dCap - dBrokerageFee - dClearingFee - dStampDuty - dOtherFee - dGST - dVATF - dSalesTax - dTransactionLevy

            End If

            ' With the flag off, the settled value keeps whatever was read from
            ' CalcWSSettledValue. With the flag on but no stock code, dWSProfit is the value read
            ' from CalcWSProfit.
            If FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag") = "True" Then
                dWSSettledValue = dNetSettlementValue + dWSProfit
            End If

            ' All results are written back before the short-sell check, so they reflect the
            ' quantity as entered.
            CalcBrokerageFee.EditValue = dBrokerageFee
            CalcClearingFee.EditValue = dClearingFee
            CalcStampDuty.EditValue = dStampDuty
            TxtOtherFee.EditValue = dOtherFee
            TxtGST.EditValue = dGST
            TxtGSTReverseCharge.EditValue = dGSTReverseCharge
            TxtVATF.EditValue = dVATF
            TxtSalesTax.EditValue = dSalesTax
            TxtTransactionLevy.EditValue = dTransactionLevy

            CalcWSProfit.EditValue = dWSProfit
            CalcWSSettledValue.EditValue = dWSSettledValue
            CalcGross.EditValue = dCap
            CalcNet.EditValue = dNetSettlementValue

            ' This check runs only for a new deal with code SS whose quantity exceeds dSellHolding
            ' while short sell is unticked. Answering No sets the quantity to the holding and
            ' leaves; Yes ticks the short-sell box.
            If GetTrnCode() <> "" AndAlso TxtTranID.Text = "" Then
                If dUnitFaceValue > dSellHolding And ChkShortSell.CheckState = CheckState.Unchecked And GetTrnCode() = "SS" Then
                    If MessageBox.Show(MYLanguage.Str_ShortSellMesg, MYLanguage.Hdr_ShortSell, MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question) = DialogResult.No Then
                        MessageBox.Show(MYLanguage.Str_ChangeSellToHoldValue, MYLanguage.Hdr_ShortSell, MessageBoxButtons.OK,
                                       MessageBoxIcon.Information)
                        CalcUnitFaceValue.EditValue = dSellHolding
                        Exit Sub
                    Else
                        ChkShortSell.CheckState = CheckState.Checked
                    End If
                End If
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handler returns True.
            ' Otherwise it is absorbed, and the editors may hold a mix of old and new values.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
