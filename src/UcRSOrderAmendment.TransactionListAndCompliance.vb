' Loads a previously placed order group into the amendment grid and checks the amended price and
' quantities against limits. LoadTransactionList fills the shared table DT and sets
' bPoolFundAllocation and the buy/sell mode from its first row. ValidateTranPrice and
' SaveBreachCheck read that same DT, so they rely on an order having been loaded first.
' CmbStockLoad fills the stock lookup, and LoadTransactionList will not proceed until a stock is
' chosen there.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarStock
Imports FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
Imports FendarenServiceRef.FendarenServices
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports FendarenControls
Partial Public Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Form Related"
    Private Sub LoadTransactionList()
        Try
            ' A stock must be chosen first, because the picker dialog is filtered by stock code
            ' and the stock details are looked up by it.
            If CmbStock.EditValue = Nothing Then
                MessageBox.Show(MYLanguage.Str_PleaseSelectStocks, MYLanguage.Stt_Stock, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CmbStock.Focus()
                Exit Sub
            End If

            Dim sRefNo As String = ""
            Dim frm As New FormRadarStockOrderList
            frm.SetStockCode(CmbStock.Text)
            frm.SetListMode("Amendment")
            frm.ShowDialog()
            ' The result is read before the form is disposed.
            sRefNo = frm.GetResult()
            frm.Dispose()

            ' When the picker returns no reference, the grid is left unchanged and only the daily
            ' threshold is refreshed.
            If sRefNo = Nothing Then
                RefreshDailyThreshold()
                Exit Sub
            End If
            dTotalAmount = 0

            ' Fund type, order group and side are taken from the first row only, so every row of
            ' the order is treated alike. An empty result fails at DT(0) and drops into the
            ' exception handler.
            DT = RadarStockService.GetOrderDataTableForAmendment(sRefNo)
            ' Fund type 9 switches to pool-fund allocation, which hides the strategy controls and
            ' makes SaveBreachCheck pass without checking rows.
            If UtilityService.GetFundType(DT(0)("qFundCode").ToString()) = 9 Then
                StrategyModeHideShow(False)
                bPoolFundAllocation = True
            Else
                StrategyModeHideShow(True)
                bPoolFundAllocation = False
            End If

            sOrderGrpID = DT(0)("OrderGrpID")
            ' Transaction code "SP" marks a buy. Any other code is handled as a sell.
            If (DT(0)("qTrnCode") = "SP") Then 'BUY
                m_sBuySell = "BUY"
                CmbTranType.SelectedIndex = 0
                CmbTranType.BackColor = Drawing.Color.LightGreen
            Else
                m_sBuySell = "SELL"
                CmbTranType.SelectedIndex = 1
                CmbTranType.BackColor = Drawing.Color.LightPink
            End If
            Dim dt_Stock As DataTable = RadarStockService.GetStockDetails(CmbStock.Text, m_sBuySell)

            CmbBroker.SetMyValue(DT(0)("qCPCode"))
            TxtCPName.Text = UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", CmbBroker.Text, "")

            For i As Integer = 0 To DT.Rows.Count - 1
                dTotalOrder += DT(i)("Quantity")
                ' Each row's quantity is valued at the first row's order price and divided by that
                ' row's ERate. For example, 1,000 at 5.0 with ERate 2.0 adds 2,500.
                dTotalAmount += (DT(i)("Quantity") * CDbl(DT(0)("OrderPrice"))) / DT(i)("ERate")
            Next

            DtTradeDate.DateTime = DT(0)("TradeDate")
            DtSettleDate.DateTime = DT(0)("SettleDate")
            TxtCurrency.Text = DT(0)("SettCurrency")
            TxtPrice.Text = FormatNumber(DT(0)("OrderPrice").ToString, 8, TriState.True)

            'Add Price Chart
            TxtLastPrice.Text = FormatNumber(dt_Stock(0)("PriceClose").ToString, 8, TriState.True)
            LblSecurityName.Text = dt_Stock(0)("StockName").ToString
            ' The price chart covers the ten days up to and including the trade date.
            Dim dtStart As Date = DtTradeDate.DateTime.AddDays(-10)
            Dim pvtChartData As New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
            pvtChartData = FendarenServiceRef.FendarenServices.SDFRateRefService.GetPriceChartDataByStockDateRange(CmbStock.Text, 1, dtStart, DtTradeDate.DateTime)
            ChartPrice.DataSource = pvtChartData

            'Enable Button
            BtnIncreaseLimit.Enabled = True

            ' The increase-limit button is shown only when the compliance service reports a dealer
            ' limit for the current user.
            If FendarenServices.SDFComplianceService.CheckDealerLimitByUser(FendarenServiceRef.SecurityManager.CurrentUser.U_ID) = True Then
                BtnIncreaseLimit.Visible = True
            Else
                BtnIncreaseLimit.Visible = False
            End If

            BtnSave.Enabled = True
            BtnPrint.Enabled = True
            BtnMoreDetails.Enabled = True
            TxtPrice.Enabled = True
            DtTradeDate.Enabled = True
            DtSettleDate.Enabled = True
            CmbBroker.Enabled = True

            'For Rule
            For i As Integer = 0 To DT.Rows.Count - 1
                Dim dOldCPercentage As Double = 0
                Dim bIsSellAll As Boolean
                Dim sBuySell As String = ""
                ' The settlement leg comes from two chained lookups: stock code to exchange code,
                ' then exchange code to settlement leg.
                Dim iExchg As Integer = UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", DT(i)("qStockCode").ToString(), ""), "")
                If DT(i)("qTrnCode") = "SP" Then
                    sBuySell = "B"
                Else
                    sBuySell = "S"
                End If
                ' Headroom is the limit engine's figure plus this row's own existing order value
                ' (OrderQty × OrderPrice ÷ ExchgRateSF), so the order being amended is not counted
                ' against itself. For each row, bIsSellAll starts False and dOldCPercentage starts
                ' at 0.
                Dim dRuleLimit As Double = LimitEngineService.GetLimit(bIsSellAll, DT(i)("qFundCode").ToString(), DT(i)("qStockCode").ToString, sBuySell, "O", iExchg, 1, dOldCPercentage) + (DT(i)("OrderQty") * DT(i)("OrderPrice")) / (DT(i)("ExchgRateSF").ToString)
                dOldCPercentage += (DT(i)("OrderQty") * DT(i)("OrderPrice")) / (DT(i)("ExchgRateSF").ToString)

                ' Both amounts are turned into share counts by dividing by the entered price
                ' converted with ERate and rounded to 4 places. For example, 10,000 at price 5.0
                ' and ERate 2.0 gives 10,000 ÷ 2.5 = 4,000 shares. A non-numeric price throws
                ' here.
                Dim dCPER As Double = dRuleLimit / Math.Round(CDbl(TxtPrice.Text) / CDbl(DT(i)("ERate").ToString), 4, MidpointRounding.AwayFromZero)
                Dim dTHR As Double = dOldCPercentage / Math.Round(CDbl(TxtPrice.Text) / CDbl(DT(i)("ERate").ToString), 4, MidpointRounding.AwayFromZero)

                ' Negative headroom is clamped to zero, and truncation then floors both counts to
                ' whole shares.
                If dCPER < 0 Then dCPER = 0
                If dTHR < 0 Then dTHR = 0

                DT(i)("RuleMax") = Math.Truncate(dCPER)
                DT(i)("Threshold") = Math.Truncate(dTHR)

                'Redefine Rule & Threshold, if it is Sell All:
                If (DT(i)("RuleMax") = 0 And sBuySell = "S" Or DT(i)("CurrentHolding") > DT(i)("RuleMax") And sBuySell = "S") AndAlso bIsSellAll = False Then
                    DT(i)("RuleMax") = DT(i)("CurrentHolding")
                End If

                If (DT(i)("Threshold") = 0 And sBuySell = "S" Or DT(i)("CurrentHolding") > DT(i)("Threshold") And sBuySell = "S") AndAlso bIsSellAll = False Then
                    DT(i)("Threshold") = DT(i)("CurrentHolding")
                End If

                ' compute % breach
                Dim dbString3 As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
                ' Position history is keyed by fund code and stock code joined with "*". When no
                ' row exists, price 0 and rate 1 are used. A zero price makes the divisor below
                ' infinite, so CPercent comes out as 0.
                dbString3 = RadarPortFolioService.GetBoaaaPositionMstHstByMasterFlagMasterID(1, DT(i)("qFundCode").ToString + "*" + DT(i)("qStockCode").ToString)
                Dim dLocalPriceCurr As Double = 0
                Dim dLocalExchgRate As Double = 1
                If dbString3.Rows.Count > 0 Then
                    dLocalPriceCurr = CDbl(dbString3(0).PriceCurr)
                    dLocalExchgRate = CDbl(dbString3(0).ExchgRate)
                End If

                ' CPercent is the holding as a percentage of the fund value expressed in shares.
                ' For example, holding 500, fund value 100,000, price 10 and rate 2 give 100,000 ÷
                ' 5 = 20,000 shares, and 500 ÷ 20,000 × 100 = 2.5.
                DT(i)("CPercent") = Math.Round(((CDbl(DT(i)("CurrentHolding")) / (CDbl(DT(i)("FundValue")) / Math.Round(dLocalPriceCurr / dLocalExchgRate, 4, MidpointRounding.AwayFromZero))) * 100), 4, MidpointRounding.AwayFromZero)

                ' TPercent adds the order's value at the entered price in fund currency. For
                ' example, 1,000 × (5.0 ÷ 2.0) × 100 ÷ 100,000 adds 2.5, giving 5.0 on top of a
                ' CPercent of 2.5.
                DT(i)("TPercent") = CDbl(DT(i)("CPercent")) + ((((CDbl(DT(i)("Quantity").ToString)) * (CDbl((TxtPrice.Text) / CDbl(DT(i)("ERate").ToString)))) * 100) / (CDbl(DT(i)("FundValue").ToString)))
            Next

            ' The grid is bound only after every row's rule figures are filled, then its columns
            ' are ordered and fitted.
            GridOrderAmend.DataSource = DT
            Call SetGridColumnVisibleIndex()
            GridView.BestFitColumns()

            Call RefreshDailyThreshold()

        Catch ex As Exception
            ' The presentation policy decides whether the exception is rethrown or only handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Stock"
    Private Sub CmbStockLoad()
        Try
            Dim dtStock As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable = RadarStockService.GetFoEqtAmendmentStockList()
            ' Columns and data source are replaced only when the service returns rows. Otherwise
            ' the previous list stays, although the columns are still fitted.
            If dtStock.Rows.Count > 0 Then
                CmbStock.Properties.Columns.Clear()
                CmbStock.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 50, MYLanguage.Col_Security))
                CmbStock.Properties.Columns.Add(New LookUpColumnInfo("StockName", 100, MYLanguage.Col_SecurityName))
                CmbStock.Properties.DisplayMember = "qStockCode"
                CmbStock.Properties.ValueMember = "qStockCode"
                CmbStock.Properties.DataSource = dtStock
            End If
            BestFitColumns(CmbStock)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region


#Region "Compliance"
    Private Sub ValidateTranPrice()
        Try
            ' The text is converted implicitly to a number. A zero or negative price stops before
            ' any limit lookup.
            If TxtPrice.Text <= 0 Then
                MessageBox.Show(MYLanguage.Str_PriceMustMoreThan0, MYLanguage.Str_InvalidPrice, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtPrice.Focus()
                Exit Sub
            End If

            Dim bWarningLimit As Boolean = False
            ' This company setting decides whether a price beyond the limit only warns and
            ' proceeds, or shows an error and returns focus to the price.
            bWarningLimit = CBool(UtilityService.GetCompanySetting("RSWarningPriceLimit"))

            Dim bPriceFlag As Boolean = False

            Dim dPriceLimit As Double = 0
            ' Buys are checked against the upside limit and sells against the downside limit. A
            ' limit of -1 from the engine means no limit applies.
            If DT(0)("qTrnCode") = "SP" Then
                dPriceLimit = LimitEngineService.GetPriceLimitByStock_TranType(CmbStock.Text, "B")
                If dPriceLimit <> -1 And TxtPrice.Text > dPriceLimit Then

                    If bWarningLimit = True Then
                        MessageBox.Show("Price entered over Upside Limit: " + dPriceLimit.ToString, "Upside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        bPriceFlag = True
                    Else
                        MessageBox.Show("Price entered over Price Limit: " + dPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TxtPrice.Focus()
                        TxtPrice.SelectAll()
                    End If
                Else
                    bPriceFlag = True
                End If
            Else
                dPriceLimit = LimitEngineService.GetPriceLimitByStock_TranType(CmbStock.Text, "S")
                If dPriceLimit <> -1 And TxtPrice.Text < dPriceLimit Then

                    If bWarningLimit = True Then
                        MessageBox.Show("Price entered below Downside Limit: " + dPriceLimit.ToString, "Downside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        bPriceFlag = True
                    Else
                        MessageBox.Show("Price entered below Price Limit: " + dPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TxtPrice.Focus()
                        TxtPrice.SelectAll()
                    End If
                Else
                    bPriceFlag = True
                End If
            End If

            ' Limits and the daily threshold are recalculated only when the price was accepted,
            ' either within the limit or as a warning.
            If bPriceFlag = True Then

                Call RefreshLimit()
                Call RefreshDailyThreshold()
                GridView.BestFitColumns()
                GridView.Focus()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function SaveBreachCheck() As Boolean
        Try
            ' Pool-fund orders pass outright. Otherwise the check fails on the first row whose
            ' Quantity exceeds RuleMax, while equal values pass.
            If bPoolFundAllocation = True Then Return True
            For i As Integer = 0 To DT.Rows.Count - 1
                If DT(i)("Quantity") > DT(i)("RuleMax") Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            ' If the policy handles the exception without rethrowing, the function falls through
            ' and returns False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

#End Region

End Class
