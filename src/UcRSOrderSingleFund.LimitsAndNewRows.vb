' Builds and checks the order rows of a single-fund order screen, all held in the shared table DT.
' AddNewRow and AddNewRowBatchUpload fill a new row from service lookups, append it, and then
' replace DT with the tables the services return. CheckDealerLimit and UpdateTargetPercentage read
' the OrderQty, Price and ERate columns of those rows. RefreshDailyTransactionLimit sets whether
' TxtDailyTranLimit is visible, and CheckDealerLimit treats that as its on/off switch, so the
' refresh must run first. LoadFundDetails fills TxtFundValue, which UpdateTargetPercentage divides
' by.
Imports FendarenServiceRef

Partial Public Class UcRSOrderSingleFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Begin Version: 20180716_1001_CN
    Private Function CheckDealerLimit() As Boolean
        Try
            ' A hidden limit box means RefreshDailyTransactionLimit found no limit row for the
            ' user, so every order passes.
            If TxtDailyTranLimit.Visible = False Then
                Return True
            End If

            Dim NetOrderQty As Double = 0

            ' The sum covers every row whatever its BuySell, so sells add to the total as well,
            ' e.g. OrderQty 100 × Price 5 / ERate 2 gives 250.
            For i = 0 To DT.Rows.Count - 1
                NetOrderQty = NetOrderQty + (DT(i).Item("OrderQty") * DT(i).Item("Price") / DT(i).Item("ERate"))
            Next

            ' The box's text is converted to a number for the comparison. Only when the total is
            ' over the limit is it kept in dOrderUsed, e.g. limit "1000" and total 1250 stores
            ' 1250 and returns False.
            If NetOrderQty > TxtDailyTranLimit.Text Then
                dOrderUsed = NetOrderQty
                Return False
            End If

            Return True
        Catch ex As Exception
            ' If the policy does not rethrow, the function ends without a Return and yields the
            ' default False, so a failed check counts as over the limit.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    'End Version: 20180716_1001_CN

    Private Sub RefreshDailyTransactionLimit()
        Try
            ' The box is reset to "0" so that no previous user's or fund's limit stays shown if
            ' the lookup fails.
            TxtDailyTranLimit.Text = "0"

            Dim DT = New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable

            ' The table created above is replaced by the service result. The user's "ALL"
            ' asset-class limit is tried first, and the "EQT" limit is asked for only when that
            ' returns no rows.
            DT = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel(SecurityManager.CurrentUser.U_ID, "ALL", 0)
            If DT.Rows.Count = 0 Then
                DT = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel(SecurityManager.CurrentUser.U_ID, "EQT", 0)

            End If

            ' With no row from either query, the label and box are hidden, which makes
            ' CheckDealerLimit always pass.
            If DT.Rows.Count = 0 Then
                LblDailyTransactionLimit.Visible = False
                TxtDailyTranLimit.Visible = False
                Exit Sub
            Else
                LblDailyTransactionLimit.Visible = True
                TxtDailyTranLimit.Visible = True
                ' Only the first row's TransactionLimit is used, even when several rows come back.
                TxtDailyTranLimit.Text = DT(0).TransactionLimit
            End If

            ' A negative limit is drawn orange-red with white text, and any other value black on
            ' white.
            If TxtDailyTranLimit.Text < 0 Then
                TxtDailyTranLimit.BackColor = Color.OrangeRed
                TxtDailyTranLimit.ForeColor = Color.White
            Else
                TxtDailyTranLimit.BackColor = Color.White
                TxtDailyTranLimit.ForeColor = Color.Black
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Appends a BUY row with zero quantity and broker splits, priced by the service. ERate starts
    ''' at 0 and is filled by GetExchangeRateSingleRow, which needs the row already in DT.
    ''' </summary>
    Private Sub AddNewRow(ByVal v_sStockCode As String)
        Try
            Dim sTargetFundName As String = ""

            Dim DataRow As DataRow = DT.NewRow
            DataRow.Item("qStockCode") = v_sStockCode
            DataRow.Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", v_sStockCode)
            DataRow.Item("StockCurrency") = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", v_sStockCode)
            DataRow.Item("CurrentHolding") = 0

            ' sTargetFundName is read after the call. When it is non-empty, it is appended as
            ' "Veto - name", and that text no longer equals "True" when UpdateTargetPercentage
            ' tests it.
            DataRow.Item("Veto") = FendarenServices.LimitEngineService.GetVetoByFundStock(CmbFundCode.Text, v_sStockCode, sTargetFundName)
            If Not sTargetFundName = "" Then
                DataRow.Item("Veto") = String.Format("{0} - {1}", DataRow.Item("Veto"), sTargetFundName)
            End If


            DataRow.Item("CPercent") = 0
            DataRow.Item("ERate") = 0

            DataRow.Item("BuySell") = "BUY"
            ' The trade date is the back-office business date for the stock's cycle, as read from
            ' the security table.
            DataRow.Item("TradeDate") = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetDesc("StockCycle", "aaAAASecuritySdf", "qStockCode", v_sStockCode))
            ' The settle date is that many working days after TradeDate. The day count comes from
            ' the stock's exchange and code, and the calendar comes from the exchange's country.
            ' It is stored as a short date string.
            DataRow.Item("SettleDate") = FendarenServices.UtilityService.GetWorkDay(DataRow.Item("TradeDate") _
                                        , FendarenServices.UtilityService.GetNoOfSettleDays(FendarenServices.UtilityService.GetDesc("Exchange" _
                                        , "aaEqtSecurityPdf", "qEqtLink", DataRow.Item("qStockCode").ToString), DataRow.Item("qStockCode").ToString) _
                                        , FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAAExchangeSdf", "qExchgCode" _
                                        , FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", DataRow.Item("qStockCode").ToString))).ToShortDateString()

            DataRow.Item("TPercent") = 0
            DataRow.Item("RuleMax") = 0
            DataRow.Item("Threshold") = 0
            DataRow.Item("OrderQty") = 0

            DataRow.Item("Price") = FendarenServices.RadarStockService.GetSingleStockPriceSingleFund(v_sStockCode, CmbFundCode.Text)

            DataRow.Item("Broker1") = 0
            DataRow.Item("Broker2") = 0
            DataRow.Item("Broker3") = 0
            DataRow.Item("Broker4") = 0
            DataRow.Item("Broker5") = 0

            DataRow.Item("MarketValueFC") = 0
            DataRow.Item("MarketValueSC") = 0

            DT.Rows.Add(DataRow)

            ' After each call DT is the table the service returned. DataRow still refers to the
            ' row built above, and it supplies the trade date and stock code.
            DT = FendarenServices.RadarStockService.GetExchangeRateSingleRow(DT, CmbFundCode.Text, v_sStockCode, DataRow.Item("TradeDate"))

            DT = FendarenServices.RadarStockService.GetLatestLimitEngineSingleRow(DT, CmbFundCode.Text, DataRow.Item("qStockCode").ToString)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    'BEGIN VERSION: 20180430_1100_SW
    Private Sub AddNewRowBatchUpload(ByVal v_sStockCode As String, ByVal v_sTrnCode As String, ByVal v_dPrice As Double, ByVal v_dQuantity As Double)
        Try
            Dim sTargetFundName As String = ""

            Dim DataRow As DataRow = DT.NewRow
            DataRow.Item("qStockCode") = v_sStockCode
            DataRow.Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", v_sStockCode)
            DataRow.Item("StockCurrency") = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", v_sStockCode)
            DataRow.Item("CurrentHolding") = 0

            DataRow.Item("Veto") = FendarenServices.LimitEngineService.GetVetoByFundStock(CmbFundCode.Text, v_sStockCode, sTargetFundName)
            If Not sTargetFundName = "" Then
                DataRow.Item("Veto") = String.Format("{0} - {1}", DataRow.Item("Veto"), sTargetFundName)
            End If


            DataRow.Item("CPercent") = 0
            DataRow.Item("ERate") = 0

            If v_sTrnCode = "SS" Then
                DataRow.Item("BuySell") = "SELL"
            Else
                DataRow.Item("BuySell") = "BUY"
            End If

            'Begin Version: 20180720_1537_CN
            DataRow.Item("TradeDate") = FendarenServices.UtilityService.GetBoBizDate(DataRow.Item("qStockCode").ToString, 0)
            'End Version: 20180720_1537_CN

            DataRow.Item("SettleDate") = FendarenServices.UtilityService.GetWorkDay(DataRow.Item("TradeDate") _
                                        , FendarenServices.UtilityService.GetNoOfSettleDays(FendarenServices.UtilityService.GetDesc("Exchange" _
                                        , "aaEqtSecurityPdf", "qEqtLink", DataRow.Item("qStockCode").ToString), DataRow.Item("qStockCode").ToString) _
                                        , FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAAExchangeSdf", "qExchgCode" _
                                        , FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", DataRow.Item("qStockCode").ToString))).ToShortDateString()

            DataRow.Item("TPercent") = 0
            DataRow.Item("RuleMax") = 0
            DataRow.Item("Threshold") = 0

            ' The sign is dropped because the direction comes from v_sTrnCode alone, e.g. -500
            ' with "SS" gives SELL 500.
            DataRow.Item("OrderQty") = Math.Abs(v_dQuantity)

            DataRow.Item("Price") = v_dPrice

            ' The whole quantity is given to Broker1, and the other splits stay 0.
            DataRow.Item("Broker1") = Math.Abs(v_dQuantity)
            DataRow.Item("Broker2") = 0
            DataRow.Item("Broker3") = 0
            DataRow.Item("Broker4") = 0
            DataRow.Item("Broker5") = 0

            DT.Rows.Add(DataRow)

            'BEGIN VERSION: 20180619_1450_SW
            DT = FendarenServices.RadarStockService.GetExchangeRateSingleFund(DT, CmbFundCode.Text, DataRow.Item("TradeDate"))
            'END VERSION: 20180619_1450_SW

            DT = FendarenServices.RadarStockService.GetLatestLimitEngineSingleRow(DT, CmbFundCode.Text, DataRow.Item("qStockCode").ToString)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadFundDetails(ByVal v_sFundCode As String)
        Try
            ' All lookups use CmbFundCode.Text. The NAV is formatted with 2 decimals and digit
            ' grouping, e.g. 1234567.891 becomes "1,234,567.89", and UpdateTargetPercentage
            ' converts it back to Double.
            LoadValidBroker()

            TxtFundName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text)
            TxtFundCurrency.Text = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text)

            TxtFundValue.Text = FormatNumber(FendarenServices.RadarStockService.GetNAVByFund(CmbFundCode.Text).ToString, 2, TriState.False, , TriState.True)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub


    ''' <summary>
    ''' Target percent is current percent plus a buy's value, or minus a sell's value, as a share of
    ''' fund value. For example, CPercent 2, OrderQty 1000, Price 10, ERate 2 and fund value 500000
    ''' give 1000 × 5 × 100 / 500000 = 1, so a buy gives 3 and a sell gives 1.
    ''' </summary>
    Private Sub UpdateTargetPercentage()
        Try
            For i = 0 To DT.Rows.Count - 1
                ' Only rows whose Veto text is exactly "True" are recalculated. Every other row
                ' keeps its current percent as its target.
                If Not DT(i).Item("Veto").ToString = "True" Then
                    DT(i).Item("TPercent") = DT(i).Item("CPercent")
                    Continue For
                End If

                ' A sell larger than the current holding keeps the current percent instead of
                ' going below it.
                If DT(i).Item("OrderQty") > DT(i).Item("CurrentHolding") And DT(i).Item("BuySell").ToString = "SELL" Then
                    'if sell more than holding    
                    DT(i).Item("TPercent") = DT(i).Item("CPercent")
                    Continue For
                End If

                If DT(i).Item("BuySell").ToString = "BUY" Then ' means buy
                    ' A zero fund value sets the target to 0 rather than dividing by it.
                    If TxtFundValue.Text = 0 Then
                        DT(i).Item("TPercent") = 0
                    Else
                        ' The cells are turned to strings, and late-bound arithmetic converts them
                        ' back to numbers for the calculation.
                        DT(i).Item("TPercent") = DT(i).Item("CPercent") + (((DT(i).Item("OrderQty").ToString * (DT(i).Item("Price").ToString / DT(i).Item("ERate").ToString))) * 100 / CType(TxtFundValue.Text, Double))
                    End If
                Else ' else means sell
                    If TxtFundValue.Text = 0 Then
                        DT(i).Item("TPercent") = 0
                    Else
                        DT(i).Item("TPercent") = DT(i).Item("CPercent") - (((DT(i).Item("OrderQty").ToString * (DT(i).Item("Price").ToString / DT(i).Item("ERate").ToString))) * 100 / CType(TxtFundValue.Text, Double))
                    End If
                End If

            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
End Class
