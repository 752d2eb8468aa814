' Lets the user pick a stock order group for re-allocation, loads its rows into DT and recomputes
' each row's brokerage, net proceeds and settled value at the group's allocation price. It then
' fills the header fields, the price chart and the grid. DT, DTOri, strOrderGrpID, m_sBuySell,
' m_dOriNetProceed and bPoolFundAllocation are class fields shared with the rest of the control.
' RefreshLimit reads m_sBuySell and the final price box, both set here, so its buy or sell code
' follows the last order loaded. Option Strict Off is what lets the DataRow values below be added
' and compared without explicit casts.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Linq
Imports FendarenControls
Imports FendarenServiceRef

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ' <summary>
    ' Controls that are going to be used frequently
    ' </summary>

    '----------------------------------
    ' LoadTransactionList()
    '----------------------------------
    Private Sub LoadTransactionList()
        Try
            Dim frmPickOrder As New FormRadarStockOrderList()
            ' Cleared first so that an empty result after the dialog closes means nothing was
            ' picked.
            strOrderGrpID = ""
            frmPickOrder.SetStockCode(CmbStock.EditValue.ToString)

            frmPickOrder.SetListMode("ReAllocation")
            ' Modal, so GetResult is read only after the user closes the list.
            frmPickOrder.ShowDialog()

            strOrderGrpID = frmPickOrder.GetResult()

            ' With no selection the whole load is skipped and the form keeps its previous
            ' contents.
            If strOrderGrpID <> "" Then

                ' Cleared because the loop below accumulates into it; without this the previous
                ' order's total would carry over.
                m_dOriNetProceed = 0    ' Reset

                DT = FendarenServices.RadarStockService.GetOrderDataTableForAllocation(strOrderGrpID, True)
                ' DT and DTOri now refer to the same table object, so the row edits made below are
                ' visible through both.
                DTOri = DT

                ' Pool fund allocation
                If FendarenServices.UtilityService.GetFundType(DT(0)("qFundCode").ToString) = FendarenCommonUC.FundType.PoolFundType Then
                    ' The first row's fund decides for the whole group. A pool fund hides strategy
                    ' mode and later always computes FX settled values, whatever the
                    ' SettlementMode setting says.
                    Me.StrategyModeHideShow(False)
                    bPoolFundAllocation = True
                Else
                    Me.StrategyModeHideShow(True)
                    bPoolFundAllocation = False
                End If

                ' Only the first row's transaction code is checked. "SP" means Buy (index 0,
                ' green); any other code is treated as Sell (index 1, pink).
                If DT(0)("qTrnCode") = "SP" Then
                    m_sBuySell = "Buy"
                    CmbTranType.SelectedIndex = 0
                    CmbTranType.BackColor = Color.LightGreen
                Else
                    m_sBuySell = "Sell"
                    CmbTranType.SelectedIndex = 1
                    CmbTranType.BackColor = Color.LightPink
                End If

                Me.CmbBroker.SetMyValue(DT(0)("qCPCode"))
                Me.TxtCPName.Text = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", CmbBroker.Text, "")

                'Build from bottom -> Up
                Dim dbTotalQty As Double = 0
                Me.TxtFinalPrice.Text = DT(0)("AlloPrice")
                Me.TxtVWAP.Text = DT(0)("VWAP")
                For intNo As Integer = 0 To DT.Rows.Count - 1
                    ' Sums the negated original net proceeds before they are overwritten. For
                    ' example, rows with -1000 and -500 give 1500.
                    m_dOriNetProceed -= CDbl(DT(intNo)("NetProceed"))

                    dbTotalQty += DT(intNo)("OrderQty")

                    ' WSProfit is zeroed before it is added, so the next line only re-rounds the
                    ' brokerage fee to the settlement currency.
                    DT(intNo)("WSProfit") = 0
                    DT(intNo)("BrokerageFee") = FendarenServices.UtilityService.CurrencyRound(CDbl(DT(intNo)("BrokerageFee")) + CDbl(DT(intNo)("WSProfit")), DT(intNo)("SettCurrency"))

                    ' Every row is priced at row 0's AlloPrice. A buy is -(gross + fees) and a
                    ' sell is gross - fees. For example, 1000 at 2.50 with 20 in fees gives -2520
                    ' for a buy and 2480 for a sell.
                    If DT(intNo)("qTrnCode") = "SP" Then
                        DT(intNo)("NetProceed") =
                            (CDbl(FendarenServices.UtilityService.CurrencyRound(CDec(DT(intNo)("Quantity")) * DT(0)("AlloPrice"), DT(intNo)("SettCurrency"))) +
                             DT(intNo)("BrokerageFee") + DT(intNo)("ClearingFee") + DT(intNo)("StampDuty") +
                             DT(intNo)("OtherFee") + DT(intNo)("VAT") + DT(intNo)("VATF") + DT(intNo)("SalesTax") + DT(intNo)("TransactionLevy")) * -1
                    Else
                        DT(intNo)("NetProceed") =
                            CDbl(FendarenServices.UtilityService.CurrencyRound(CDec(DT(intNo)("Quantity")) * DT(0)("AlloPrice"), DT(intNo)("SettCurrency"))) -
                             (DT(intNo)("BrokerageFee") + DT(intNo)("ClearingFee") + DT(intNo)("StampDuty") +
                             DT(intNo)("OtherFee") + DT(intNo)("VAT") + DT(intNo)("VATF") + DT(intNo)("SalesTax") + DT(intNo)("TransactionLevy"))
                    End If

                    ' An ERate of 1 or more multiplies and a smaller one divides, with the result
                    ' rounded in the fund currency. For example, -2520 at 4 and -2520 at 0.25 both
                    ' give -10080.
                    If bPoolFundAllocation Then
                        If DT(intNo)("ERate") >= 1 Then
                            DT(intNo)("WSSettledValue") = _
                                FendarenServices.UtilityService.CurrencyRound(DT(intNo)("NetProceed") * DT(intNo)("ERate"), _
                                                                           FendarenServices.UtilityService.GetFundCurrency(DT(intNo)("qFundCode")))
                        Else
                            DT(intNo)("WSSettledValue") = _
                                FendarenServices.UtilityService.CurrencyRound(DT(intNo)("NetProceed") / DT(intNo)("ERate"), _
                                                                           FendarenServices.UtilityService.GetFundCurrency(DT(intNo)("qFundCode")))
                        End If
                    ElseIf CInt(FendarenServices.UtilityService.GetCompanySetting("SettlementMode")) = 0 Then    ' Disable all FX Computing
                        ' Non-pool funds get a zero settled value when the company SettlementMode
                        ' is 0. Otherwise they use the same conversion as pool funds.
                        DT(intNo)("WSSettledValue") = 0
                    Else
                        If DT(intNo)("ERate") >= 1 Then
                            DT(intNo)("WSSettledValue") = _
                                FendarenServices.UtilityService.CurrencyRound(DT(intNo)("NetProceed") * DT(intNo)("ERate"), _
                                                                           FendarenServices.UtilityService.GetFundCurrency(DT(intNo)("qFundCode")))
                        Else
                            DT(intNo)("WSSettledValue") = _
                                FendarenServices.UtilityService.CurrencyRound(DT(intNo)("NetProceed") / DT(intNo)("ERate"), _
                                                                           FendarenServices.UtilityService.GetFundCurrency(DT(intNo)("qFundCode")))
                        End If
                    End If
                Next

                ' Shows the summed OrderQty with two decimals and digit grouping.
                Me.TxtTotalOrder.Text = FormatNumber(dbTotalQty.ToString, 2, False, , True)
                FendarenServices.RadarStockService.GetStockDetails(CmbStock.Text, m_sBuySell)

                ' PiChart, over the loaded order's own trade date, not the one on screen
                Dim StartDate As Date = CDate(DT(0)("TradeDate")).AddDays(-10)
                Dim PriceSdfDT As New RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
                PriceSdfDT = FendarenServices.SDFRateRefService.GetPriceChartDataByStockDateRange(CmbStock.Text, 1, StartDate, CDate(DT(0)("TradeDate")))
                ChartPrice.DataSource = PriceSdfDT

                'Build from top -> down
                Me.DtTradeDate.DateTime = DT(0)("TradeDate")
                Me.DtSettleDate.DateTime = DT(0)("SettleDate")
                Me.TxtCurrency.Text = DT(0)("SettCurrency")
                Me.TxtFinalPrice.EditValue = DT(0)("AlloPrice").ToString

                ' The done total sums AlloQty, while TxtTotalOrder sums OrderQty, so the two boxes
                ' can differ.
                Dim dbTotalUnitDone As Double = 0
                For intNo As Integer = 0 To DT.Rows.Count - 1
                    dbTotalUnitDone += DT(intNo)("AlloQty")
                Next
                Me.TxtTotalUnitDone.Text = CStr(dbTotalUnitDone)

                ' The married deal flag and the special rate come from the first row only.
                If DT(0)("MarriedDeal") = "YES" Then
                    Me.ChkMarriedDeal.Enabled = True
                    ' Show first order the broker
                    ChkMarriedDeal.CheckState = CheckState.Checked
                Else
                    ChkMarriedDeal.CheckState = CheckState.Unchecked
                End If
                If DT(0)("MarriedBroRate") <> 0 Then
                    Me.TxtSpecRate.Enabled = True
                    ' Show first order the broker
                    TxtSpecRate.Text = DT(0)("MarriedBroRate").ToString
                Else
                    TxtSpecRate.Text = "0"
                End If

                IncludeUsedLimit()
                RefreshDailyThreshold()  ' Refresh again after used limit included

                ' These controls are enabled only after an order has loaded successfully.
                Me.BtnSave.Enabled = True
                Me.BtnMoreDetails.Enabled = True
                Me.DtTradeDate.Enabled = True
                Me.CmbBroker.Enabled = True
                Me.DtSettleDate.Enabled = True
                Me.TxtFinalPrice.Enabled = True
                Me.TxtVWAP.Enabled = True
                Me.TxtTotalUnitDone.Enabled = True
                Me.ChkMarriedDeal.Enabled = True
                Me.BtnPrint.Enabled = True
                Me.BtnProrate.Enabled = True
                Me.BtnFX.Enabled = True

                ' Visibility of the FX columns depends only on the first row's FXRate being
                ' different from 1.
                If DT(0)("FXRate") <> 1 Then
                    Me.GvColFXCurrency.Visible = True
                    Me.GvColFXRate.Visible = True
                    Me.GvColFXNetProceed.Visible = True
                Else
                    Me.GvColFXCurrency.Visible = False
                    Me.GvColFXRate.Visible = False
                    Me.GvColFXNetProceed.Visible = False
                End If

                ' Apply Hidden Column
                SetGridColumnVisibleIndex()

                GridView.BestFitColumns()
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True. Otherwise it is
            ' swallowed, and the form may be left partly filled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    '----------------------------------
    ' RefreshLimit
    '----------------------------------
    Private Sub RefreshLimit()
        Try
            ' Refresh Usage limit to show current usage amount
            If CmbStock.Text.Length > 0 Then
                ' Skipped entirely when no stock is chosen, leaving DT unchanged.
                Dim sBuySell As String = ""
                ' The comparison ignores case. Any value other than "BUY", including an empty one,
                ' is sent as "S".
                If m_sBuySell.ToUpper = "BUY" Then
                    sBuySell = "B"
                Else
                    sBuySell = "S"
                End If
                ' DT is replaced with the table the limit engine returns for the current final
                ' price. Empty or non-numeric text in TxtFinalPrice makes CDbl throw, and the
                ' error lands in the Catch below.
                DT = FendarenServices.RadarStockService.GetLatestLimitEngine(sBuySell, "A", CDbl(TxtFinalPrice.Text), CmbStock.Text, DT, False, False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
