' Loads a stock order picked from a list dialog into the allocation screen and fills the stock
' lookup whose text drives that load. LoadTransactionList fetches the order rows into DT and
' recalculates each row's allocation price, proceeds and settled value. It then fills the header
' controls, price chart and grid from the first row and enables the editing buttons. It also sets
' the class fields bPoolFundAllocation, m_sBuySell, strOrderGrpID, dOrderPrice and
' dOriginalTotalUnit.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports ObreRo.MainMdl
Imports ObreRo.ModClientUtility

Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declarations"
#End Region

    ''' <summary>
    ''' Header values all come from DT(0), so this assumes the service returns at least one row. An
    ''' empty table makes DT(0) throw, and the catch block passes that to the exception policy.
    ''' </summary>
    Private Sub LoadTransactionList()
        Try
            Dim FormTransList As New FormRadarStockOrderList
            Dim strResult As String = ""
            FormTransList.SetStockCode(CmbStock.Text)

            FormTransList.ShowDialog()
            strResult = FormTransList.GetResult

            ' An empty result from the dialog leaves the screen unchanged.
            If strResult = "" Then Exit Sub

            DT = RadarStockService.GetOrderDataTableForAllocation(strResult, False)


            'Temporary if statement for pool trade
            If UtilityService.GetFundType(DT(0)("qFundCode").ToString()) = 9 Then 'No strategy
                ' Fund type 9 selects pool mode. Pool mode hides the strategy controls, always
                ' computes WSSettledValue below and shows the NetProceedFC column.
                StrategyModeHideShow(False)
                bPoolFundAllocation = True
            Else
                StrategyModeHideShow(True)
                bPoolFundAllocation = False
            End If

            strOrderGrpID = DT(0)("OrderGrpID").ToString()

            ' Only qTrnCode "SP" maps to Buy (index 0, green). Any other code maps to Sell (index
            ' 1, pink).
            If DT(0)("qTrnCode").ToString = "SP" Then
                m_sBuySell = "Buy"
                CmbTranType.SelectedIndex = 0
                CmbTranType.BackColor = Color.LightGreen
            Else
                m_sBuySell = "Sell"
                CmbTranType.SelectedIndex = 1
                CmbTranType.BackColor = Color.LightPink
            End If

            CmbBroker.SetMyValue(DT(0)("qCPCode").ToString())
            TxtCPName.Text = UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", CmbBroker.Text, "")

            Dim dTotalUnitDone As Double = 0
            dOrderPrice = CDbl(DT(0)("OrderPrice"))
            ' The price is shown to 8 decimals with digit grouping. AlloPrice and NetProceed are
            ' later parsed back from this text rather than taken from dOrderPrice.
            TxtFinalPrice.Text = FormatNumber(dOrderPrice, 8, TriState.True, TriState.UseDefault, TriState.True)

            TxtVWAP.Text = DT(0)("VWAP")
            ' CInt rounds each OrderQty to a whole number before it is added to the total.
            For i = 0 To DT.Rows.Count - 1
                dTotalUnitDone = dTotalUnitDone + CInt(DT(i)("OrderQty"))
                DT(i)("AlloPrice") = CDbl(TxtFinalPrice.Text)
                If DT(i)("qTrnCode") = "SP" Then
                    ' Gross proceeds use each row's OrderPrice and are negated for SP rows. For
                    ' example, Quantity 1000 at OrderPrice 2.5 gives -2500 after currency
                    ' rounding.
                    DT(i)("GrossProceed") = UtilityService.CurrencyRound(Convert.ToDouble(CDec(DT(i)("Quantity"))) * CDbl(DT(i)("OrderPrice")), CStr(DT(i)("SettCurrency"))) * -1
                Else
                    DT(i)("GrossProceed") = UtilityService.CurrencyRound(Convert.ToDouble(CDec(DT(i)("Quantity"))) * CDbl(DT(i)("OrderPrice")), CStr(DT(i)("SettCurrency")))
                End If
                ' WSProfit is zeroed first, so adding it to BrokerageFee only applies currency
                ' rounding to the fee.
                DT(i)("WSProfit") = 0
                DT(i)("BrokerageFee") = UtilityService.CurrencyRound(CDbl(DT(i)("BrokerageFee")) + CDbl(DT(i)("WSProfit")), CStr(DT(i)("SettCurrency")))

                If DT(i)("qTrnCode") = "SP" Then
                    ' A buy's net proceed is minus the value plus all fees; for example, value
                    ' 2500 with fees 10 gives -2510. A sell's is the value minus fees; the same
                    ' figures give 2490.
                    DT(i)("NetProceed") = ((UtilityService.CurrencyRound(CDec(DT(i)("Quantity")) * CDec(TxtFinalPrice.Text), CStr(DT(i)("SettCurrency"))) _
                                        + DT(i)("BrokerageFee") + DT(i)("ClearingFee") + DT(i)("StampDuty") + DT(i)("OtherFee") + DT(i)("VAT") + DT(i)("VATF") + DT(i)("SalesTax") + DT(i)("TransactionLevy")) * -1)
                Else
                    DT(i)("NetProceed") = (UtilityService.CurrencyRound(CDec(DT(i)("Quantity")) * CDec(TxtFinalPrice.Text), CStr(DT(i)("SettCurrency"))) - (DT(i)("BrokerageFee") + DT(i)("ClearingFee") + DT(i)("StampDuty") + DT(i)("OtherFee") + DT(i)("VAT") + DT(i)("VATF") + DT(i)("SalesTax") + DT(i)("TransactionLevy")))
                End If

                ' Pool funds always convert NetProceed by ExchgRateSF, rounded in the fund's
                ' currency. Other funds get 0 when the SettlementMode company setting is 0 and the
                ' converted value otherwise. The setting is read again for every row.
                If bPoolFundAllocation = True Then
                    DT(i)("WSSettledValue") = UtilityService.CurrencyRound(CDbl(DT(i)("NetProceed") * DT(i)("ExchgRateSF")), UtilityService.GetFundCurrency(CStr(DT(i)("qFundCode"))))

                ElseIf CInt(UtilityService.GetCompanySetting("SettlementMode")) = 0 Then
                    DT(i)("WSSettledValue") = 0
                Else
                    DT(i)("WSSettledValue") = UtilityService.CurrencyRound(CDbl(DT(i)("NetProceed") * DT(i)("ExchgRateSF")), UtilityService.GetFundCurrency(CStr(DT(i)("qFundCode"))))
                End If

            Next

            TxtTotalOrder.Text = FormatNumber(dTotalUnitDone.ToString(), 2, TriState.False, TriState.UseDefault, TriState.True)
            ' Kept as the starting total that proration works from.
            dOriginalTotalUnit = dTotalUnitDone 'prorate


            'Get Stock Price for Chart
            Dim o_DT As DataTable = RadarStockService.GetStockDetails(CmbStock.Text, m_sBuySell)
            dPriceClose = CDbl(o_DT(0)("PriceClose")) 'For Chart purpose, fetch more previous dates data
            ' The chart range is taken from the loaded order's own trade date, not the one on screen.
            Dim dtOrderTradeDate As DateTime = CDate(DT(0)("TradeDate").ToString())
            ' The chart covers ten calendar days up to and including the order's trade date.
            Dim dtBackTradeDate As DateTime = dtOrderTradeDate.AddDays(-10)

            Dim dtChartPrice As New RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
            dtChartPrice = SDFRateRefService.GetPriceChartDataByStockDateRange(CmbStock.Text, 1, dtBackTradeDate, dtOrderTradeDate)
            ChartPrice.DataSource = dtChartPrice

            LblSecurityName.Text = o_DT(0)("StockName").ToString()
            DtSettleDate.DateTime = CDate(DT(0)("SettleDate").ToString())
            DtTradeDate.DateTime = CDate(DT(0)("TradeDate").ToString())
            TxtCurrency.Text = DT(0)("SettCurrency")
            If DT(0)("MarriedDeal") = "YES" Then
                ChkMarriedDeal.Enabled = True
                ChkMarriedDeal.CheckState = CheckState.Checked
            Else
                ChkMarriedDeal.CheckState = CheckState.Unchecked
            End If

            ' The special rate box is enabled only for a nonzero married brokerage rate. A zero
            ' rate only resets the text and leaves the enabled state as it was.
            If DT(0)("MarriedBroRate") <> 0 Then
                TxtSpecRate.Enabled = True
                TxtSpecRate.Text = DT(0)("MarriedBroRate").ToString()
            Else
                TxtSpecRate.Text = "0"
            End If

            GridOrderAllocation.DataSource = DT
            TxtTotalUnitDone.Text = FormatNumber(dTotalUnitDone.ToString(), 2, TriState.False, TriState.UseDefault, TriState.True)

            RefreshDailyThreshold()

            'Enable the controls after order selected from list
            DtSettleDate.Enabled = True
            DtTradeDate.Enabled = True
            CmbBroker.Enabled = True
            TxtFinalPrice.Enabled = True
            TxtTotalUnitDone.Enabled = True
            TxtVWAP.Enabled = True
            ChkMarriedDeal.Enabled = True
            BtnPrint.Enabled = True
            BtnViewBreaches.Enabled = True
            BtnRsAlloSave.Enabled = True
            BtnMoreDetails.Enabled = True
            BtnProrate.Enabled = True
            BtnFX.Enabled = True
            ' The FX columns appear only when the first row's FXRate differs from 1.
            If DT(0)("FXRate") <> 1 Then
                GvColFXCurrency.Visible = True
                GvColFXRate.Visible = True
                GvColFXNetProceed.Visible = True
            Else
                GvColFXCurrency.Visible = False
                GvColFXRate.Visible = False
                GvColFXNetProceed.Visible = False
            End If

            If bPoolFundAllocation = True Then
                GvColNetProceedFC.Visible = True
            End If

            ' Column order is reapplied after the visibility changes above, and then widths are
            ' fitted.
            SetGridColumnVisibleIndex()

            GridView.BestFitColumns()

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills the stock lookup from the service. The data source is cleared first, so an empty list
    ''' leaves the combo with no items and keeps its existing columns. Display and value both use
    ''' qStockCode, so CmbStock.Text holds the code that LoadTransactionList sends to the dialog and
    ''' the price queries.
    ''' </summary>
    Private Sub CmbStockLoad()
        Try
            CmbStock.Properties.DataSource = Nothing

            Dim dtStock As RS_RadarStock.DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
            dtStock = RadarStockService.GetFoEqtOrderStockList_CD()

            If dtStock.Rows.Count > 0 Then
                CmbStock.Properties.Columns.Clear()
                CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Col_Security))
                CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Col_SecurityName))

                CmbStock.Properties.DisplayMember = "qStockCode"
                CmbStock.Properties.ValueMember = "qStockCode"

                CmbStock.Properties.DataSource = dtStock
            End If

            ' Widths are fitted even when no rows were loaded.
            BestFitColumns(Me.CmbStock)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
