' Sets up the order amendment screen and recalculates per-fund trading limits for the selected
' stock. Initial resets the editors, buttons and grid columns, sets which dates may be picked, and
' then calls RefreshDailyThreshold. RefreshLimit fills the shared DT table from the limit engine
' for the current price and side, converts each fund's money limits into whole share quantities,
' and binds the result to GridOrderAmend. Both methods pass exceptions to the presentation policy
' and rethrow only when that policy returns True.
Option Explicit On
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports DevExpress.Charts.Native
Imports DevExpress.Export.Xl
Imports DevExpress.Utils.CodedUISupport
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList
Imports Newtonsoft.Json
Imports FendarenControls
Imports FendarenMultilingual.utility
Imports FendarenServiceRef

Partial Public Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Initial Method"
    Private Sub Initial()
        Try

            'General Initial
            LblSecurityName.Text = "-"
            ChartPrice.DataSource = Nothing
            TxtCurrency.Text = ""
            DtSettleDate.DateTime = dtBoBizDate
            DtTradeDate.DateTime = dtBoBizDate
            sOrderGrpID = ""
            ' The company setting decides whether BtnPrint is shown further down, so it must be
            ' read before that line.
            m_bPrintDealingInstruction = FendarenServices.UtilityService.GetCompanySetting("RSPrintDealingSheet")
            m_sBuySell = "BUY"
            GridOrderAmend.DataSource = Nothing

            'Disable all Control when User press refresh
            CmbStock.Enabled = True
            BtnListOrder.Enabled = True
            TxtPrice.Enabled = False
            DtTradeDate.Enabled = False
            DtSettleDate.Enabled = False
            CmbBroker.Enabled = False
            BtnPrint.Enabled = False
            BtnSave.Enabled = False
            BtnMoreDetails.Enabled = False
            BtnIncreaseLimit.Enabled = False

            ' The increase-limit button stays disabled here, but the compliance check for the
            ' current user decides whether it is visible at all.
            If FendarenServices.SDFComplianceService.CheckDealerLimitByUser(SecurityManager.CurrentUser.U_ID) Then
                BtnIncreaseLimit.Visible = True
            Else
                BtnIncreaseLimit.Visible = False
            End If

            ' Index -1 leaves no transaction type selected, so the user must choose one again
            ' after each reset.
            CmbTranType.SelectedIndex = -1
            CmbTranType.ResetBackColor()

            TxtPrice.Text = "0"
            ' These assignments set the editors to the business date again, as a few lines above,
            ' so the editors start on the business date.
            DtTradeDate.DateTime = dtBoBizDate
            DtSettleDate.DateTime = dtBoBizDate
            TxtLastPrice.Text = ""
            CmbBroker.SetMyValue("")
            TxtCPName.Text = ""

            ' Allow to print order on Save
            BtnPrint.Visible = m_bPrintDealingInstruction

            'Show all column in grid view
            GvColManager.Visible = True
            GvColqFundCode.Visible = True
            GvColFundName.Visible = True
            GvColFundValue.Visible = True
            GvColFundCurrency.Visible = True
            GvColERate.Visible = True
            GvColCurrentPerc.Visible = True
            GvColCurrentHolding.Visible = True
            GvColRulesMax.Visible = True
            GvColQuantity.Visible = True
            GvColRemark.Visible = True

            ' The stock list is reloaded on every reset, so stock choices reflect current data
            ' before BestFitColumns sizes the grid.
            CmbStockLoad()

            GridView.BestFitColumns()

            ' When the setting is "True", trades cannot be dated before the business date;
            ' otherwise the earliest date is the business date returned by GetBoBizDate(1, 0).
            If FendarenServices.UtilityService.GetCompanySetting("EODFlagDC1") = "True" Then
                DtTradeDate.Properties.MinValue = dtBoBizDate
                DtSettleDate.Properties.MinValue = dtBoBizDate
            Else
                Dim dtLastBizDay As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
                DtTradeDate.Properties.MinValue = dtLastBizDay
                DtSettleDate.Properties.MinValue = dtLastBizDay
            End If

            RefreshDailyThreshold()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region "Not Working Method"
    Private Sub RefreshLimit()
        Try
            ' With no stock chosen the method does nothing and leaves the grid unchanged.
            If CmbStock.Text.Length > 0 Then
                Dim dPrice As Double
                ' An empty price counts as zero; any other text is converted to Double implicitly.
                If TxtPrice.Text.Length = 0 Then dPrice = 0 Else dPrice = TxtPrice.Text
                Dim sBuySell = ""
                ' Any side other than "BUY", ignoring case, is sent to the engine as a sell.
                If m_sBuySell.ToUpper = "BUY" Then sBuySell = "B" Else sBuySell = "S"
                DT = FendarenServices.RadarStockService.GetLatestLimitEngine(sBuySell, "O", dPrice, CmbStock.Text, DT, False, True)

                For j As Integer = 0 To DT.Rows.Count - 1
                    Dim dForigneLimit = 0.0
                    ' The exchange code comes from two nested lookups: the stock's exchange is
                    ' read first, and then that exchange's code.
                    Dim nExchg As Integer = FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", DT(j)("qStockCode").ToString, ""), "")

                    Dim sForigneBuySell = ""
                    ' Only transaction code "SP" is checked against the limit as a buy; every
                    ' other code is checked as a sell.
                    If DT(j)("qTrnCode") = "SP" Then sForigneBuySell = "B" Else sForigneBuySell = "S"

                    Dim bIsCheckAggregate As Boolean = False ' Disable check aggregrate limit
                    ' The value of the existing order (quantity times price divided by
                    ' ExchgRateSF) is added back to the engine's limit, so the amended order is
                    ' not counted against itself.
                    Dim dLimit As Double = FendarenServices.LimitEngineService.GetLimit(bIsCheckAggregate, DT(j)("qFundCode").ToString, DT(j)("qStockCode").ToString, sForigneBuySell, "O", nExchg, 1, dForigneLimit) + DT(j)("OrderQty") * DT(j)("OrderPrice") / DT(j)("ExchgRateSF").ToString()

                    dForigneLimit = dForigneLimit + DT(j)("OrderQty") * DT(j)("OrderPrice") / DT(j)("ExchgRateSF").ToString()

                    ' Money limits become share quantities by dividing by the price converted with
                    ' ERate and rounded to 4 places. For example, a limit of 10000 at price 2.5
                    ' with ERate 1 gives 4000 shares.
                    dLimit = Math.Round(dLimit / Math.Round((TxtPrice.Text / DT(j)("ERate").ToString()), 4, MidpointRounding.AwayFromZero), 4, MidpointRounding.AwayFromZero)
                    dForigneLimit = Math.Round(dForigneLimit / Math.Round((TxtPrice.Text / DT(j)("ERate").ToString()), 4, MidpointRounding.AwayFromZero), 4, MidpointRounding.AwayFromZero)
                    ' Negative limits are clamped to zero and truncated to whole shares before
                    ' they are stored.
                    If dLimit < 0 Then dLimit = 0
                    If dForigneLimit < 0 Then dForigneLimit = 0
                    DT(j)("RuleMax") = Math.Truncate(dLimit)
                    DT(j)("Threshold") = Math.Truncate(dForigneLimit)

                    ' For sells, a limit of zero or one below the current holding is raised to the
                    ' holding, so the whole position can always be sold.
                    If (CDbl(DT(j)("CurrentHolding")) > DT(j)("RuleMax") And (sForigneBuySell = "S")) Or (CDbl(DT(j)("RuleMax")) = 0 And sForigneBuySell = "S") AndAlso Not bIsCheckAggregate Then DT(j)("RuleMax") = DT(j)("CurrentHolding")
                    If (CDbl(DT(j)("CurrentHolding")) > DT(j)("Threshold") And (sForigneBuySell = "S")) Or (CDbl(DT(j)("Threshold")) = 0 And sForigneBuySell = "S") AndAlso Not bIsCheckAggregate Then DT(j)("Threshold") = DT(j)("CurrentHolding")

                    Dim tblLatestFundPrice As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
                    tblLatestFundPrice = FendarenServices.RadarPortFolioService.GetBoaaaPositionMstHstByMasterFlagMasterID(MainMasterFlagEnum.FUND, DT(j)("qFundCode").ToString & "*" & DT(j)("qStockCode").ToString)
                    Dim dLatestFundPridefdedce = 0.0
                    Dim dLatestExchgRate = 1.0
                    ' Without a position history row the unit price stays 0 and the exchange rate
                    ' stays 1.
                    If tblLatestFundPrice.Rows.Count > 0 Then
                        dLatestFundPridefdedce = tblLatestFundPrice.Item(0).PriceCurr
                        dLatestExchgRate = tblLatestFundPrice.Item(0).ExchgRate
                    End If

                    ' Current weight is the holding's value as a percentage of fund value. For
                    ' example, 1000 shares at unit price 5 in a fund worth 50000 gives 1000 /
                    ' (50000 / 5) * 100 = 10.
                    DT(j)("CPercent") = Math.Round(DT(j)("CurrentHolding") / (DT(j)("FundValue") / Math.Round(dLatestFundPridefdedce / dLatestExchgRate, 4, MidpointRounding.AwayFromZero)) * 100, 4, MidpointRounding.AwayFromZero)
                    ' Target weight adds the order's value at the entered price. For example, 200
                    ' shares at price 5 with ERate 1 in a 50000 fund adds 2, making 12.
                    DT(j)("TPercent") = DT(j)("CPercent") + DT(j)("Quantity").ToString() * (TxtPrice.Text / DT(j)("ERate").ToString()) * 100 / DT(j)("FundValue").ToString()
                Next
                ' The data source is cleared first so the grid rebinds to DT even when the same
                ' table instance is returned.
                GridOrderAmend.DataSource = Nothing
                GridOrderAmend.DataSource = DT
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
