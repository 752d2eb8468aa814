' Validates and saves an edit made directly in the order grid. When a cell in the OrderPrice,
' OrderQty, AlloPrice, AlloQty or Remark column is committed, the handler looks the order up by
' the row's qOrderID, runs the checks for that column, and writes the changed row back through
' UpdateFoEqtPositionTrn. Orders whose Uploaded flag is "T", or whose qOrderBreachID is not "N/A",
' are refused for every column. Price and quantity edits pass through these checks in turn: a
' sell-at-loss prompt (price columns only), the dealer limit from RefreshDealerLimit_SingleRow
' (order columns only), the LimitEngine trade limit, a per-stock price limit (price columns only)
' and the daily purchase threshold. A failed check normally sets e.Valid to False, so the grid
' rejects the value. A successful save may be followed by SendEmailAlert, when the user accepted a
' threshold breach, and always ends with RefreshGrid and RefreshDailyThreshold.
#Region "Imports"

Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraTreeList
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraReports.UI
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.SpinEditor
Imports DevExpress.PivotGrid.OLAP.Mdx

#End Region
Partial Public Class UcRSOrderData
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs while the grid validates an editor value. At this point the value is not yet posted to
    ''' the row, so the other cells of the focused row, read with GetRowCellDisplayText, still show
    ''' the values from before this edit. The threshold maths below relies on that to get the old
    ''' amount. e.Value is the new value, and setting e.Valid to False rejects it. The handler saves
    ''' the change itself through the service and then reloads the grid.
    ''' </summary>
    Private Sub GridView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles GridView.ValidatingEditor

        ' Any exception from the checks or the service calls is passed to ExceptionPolicy at the
        ' end, and that policy decides whether it is rethrown.
        Try
            Dim dsTranCheck As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            ' The lookup uses the displayed text of qOrderID, not the underlying cell value. An
            ' empty result is treated as a stale grid, and the user is asked to refresh.
            dsTranCheck = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrderID(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qOrderID"))

            'check data not found
            If dsTranCheck.Rows.Count = 0 Then
                XtraMessageBox.Show("Please refresh the grid.", "Transaction not found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Valid = False
                ' Leaving here keeps the code below from reading dsTranCheck(0) on an empty table.
                Exit Sub
            End If

            ' Only the first returned row is consulted. An order already marked Uploaded "T"
            ' cannot be changed from this grid, and the matching Else near the end shows the
            ' message for it. Any other value, including the "F" and "A" that the AlloQty branch
            ' writes, lets editing continue.
            If Not dsTranCheck(0).Uploaded = "T" Then

                ' A qOrderBreachID shown as "N/A" lets the edit go on. Any other text sends
                ' control to the breach message near the end and rejects the edit, whichever
                ' column was edited.
                If GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qOrderBreachID") = "N/A" Then

                    ' Dispatch is on the focused column's field name. A column not handled by any
                    ' branch below falls through all of them, so the grid accepts its edit with no
                    ' further service call.
                    If GridView.FocusedColumn.FieldName = "OrderPrice" Then
                        ' ValueAllow starts True, so the sell-at-loss check blocks the edit only
                        ' when it runs and the user answers No.
                        Dim ValueAllow As Boolean = True

                        ' The setting is compared to True through implicit conversion of what
                        ' GetCompanySetting returns. When the setting is off, the sell-at-loss
                        ' prompt is skipped entirely, for buys and sells alike.
                        If FendarenServices.UtilityService.GetCompanySetting("RSWarningSellAtLoss") = True Then
                            ' Check Sell at loss 
                            If GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qTrnCode").ToString.ToUpper = "SS" Then
                                Dim d_FundCode As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qFundCode").ToString
                                Dim d_StockCode As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qStockCode").ToString
                                Dim d_AvgCost As Double = 0.0
                                ' The average cost is taken for the date returned by
                                ' GetBoBizDate(0, -1), for the fund and stock shown in the grid
                                ' row. It is then compared with the new price exactly as entered.
                                d_AvgCost = FendarenServices.RadarStockService.GetAvgCostSCByDateFundStock(FendarenServices.UtilityService.GetBoBizDate(0, -1), d_FundCode, d_StockCode)

                                ' The test is strictly less than. Example: an average cost of 3.20
                                ' with a new sell price of 3.10 raises the prompt, while a price
                                ' of exactly 3.20 does not.
                                If CDbl(e.Value) < d_AvgCost Then
                                    Dim v_Copy As DialogResult = XtraMessageBox.Show("Selling price are lower then average cost price!" & vbNewLine & "Do you want to continue?", _
                                                        MyLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

                                    If v_Copy = DialogResult.Yes Then
                                        ValueAllow = True
                                    Else
                                        ValueAllow = False
                                    End If
                                End If
                            End If
                        End If

                        ' A No answer rejects the edit before any limit is read or anything is
                        ' saved.
                        If ValueAllow = False Then
                            e.Valid = False
                            Exit Sub
                        End If

                        Dim sOrderId As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qOrderID")
                        Dim dsTran As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                        ' The order is fetched again, so the checks and the save work on a fresh
                        ' copy of the server row. Its current OrderCost is the old amount that the
                        ' limit maths below adds back.
                        dsTran = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrderID(sOrderId)

                        If dsTran.Rows.Count > 0 Then
                            Dim DealEqtAvailLimit As Double = 0.0
                            Dim bl As Boolean = False
                            Dim dMaxLimit As Double = 0.0

                            Dim blnCheck As Boolean = False

                            ' Refreshes the dealer limit for this fund, counterparty and stock
                            ' with type "O", passing ExchgRateSF as display text. The checks below
                            ' use whatever DealEqtAvailLimit and dMaxLimit hold after this call.
                            Call RefreshDealerLimit_SingleRow(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qFundCode"), GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qCPCode"), _
                                                       GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qStockCode"), "O", GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ExchgRateSF"), DealEqtAvailLimit, dMaxLimit)

                            ' Scales the dealer value limit by ExchgRateSF and adds back the
                            ' order's existing OrderCost, so a repriced order is not counted
                            ' against itself. Both parts are rounded to 2 places away from zero.
                            ' Example: a limit of 10,000.00 at rate 1 with a current cost of
                            ' 5,000.00 gives 15,000.00 for the new amount.
                            dMaxLimit = (Math.Round(dMaxLimit * dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero)) + Math.Round(dsTran(0).OrderCost, 2, MidpointRounding.AwayFromZero)

                            ' The new amount is the price rounded to 12 places times the OrderQty
                            ' shown in the grid, rounded to 2 places. Example: a price of 2.50 on
                            ' 4,000 units gives 10,000.00, which is inside a 15,000.00 limit. A
                            ' price of 4.00 gives 16,000.00 and breaches it.
                            If dMaxLimit < Math.Round(Math.Round(e.Value, 12, MidpointRounding.AwayFromZero) * CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderQty").ToString), 2, MidpointRounding.AwayFromZero) Then
                                ' The message names the counterparty from the grid and shows both
                                ' the available limit and the attempted amount before the edit is
                                ' rejected.
                                XtraMessageBox.Show("Dealer Transaction Limit Breached for Broker : " & GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qCPCode") & vbNewLine & "Limit Available: " & FormatNumber(dMaxLimit.ToString, 2) & vbNewLine & "Total Transaction Amount: " & FormatNumber((Math.Abs(e.Value * CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderQty").ToString))).ToString, 2).ToString & _
                                                    vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)

                                e.Valid = False
                            Else
                                ' blnCheck is set only when the dealer check passes, so the
                                ' trade-limit and price-limit steps run only in that case.
                                blnCheck = True
                            End If

                            If blnCheck = True Then
                                Dim iTradeLimit As Double = 0.0
                                Dim bLimitCredit As Boolean = False
                                Dim bMaxLimit As Double = 0.0
                                ' Reads the trade limit for the fund and stock on side "B" for an
                                ' SP order and "S" for any other code, at level "O", with the
                                ' stock's settlement length. bLimitCredit is read after the call
                                ' to choose the add-back rule.
                                iTradeLimit = FendarenServices.LimitEngineService.GetLimit(bLimitCredit, dsTran(0).qFundCode, dsTran(0).qStockCode, _
                                                              IIf(dsTran(0).qTrnCode = "SP", "B", "S"), "O", _
                                                              FendarenServices.RadarStockService.GetSettlementLength(dsTran(0).qStockCode), 1, bMaxLimit)

                                ' A sell (SS) with bLimitCredit False is given a limit of one
                                ' trillion, which lets the trade-limit comparison pass for any
                                ' realistic amount. Unlike the dealer check, which multiplied its
                                ' limit by ExchgRateSF, this path divides amounts by ExchgRateSF.
                                If bLimitCredit = False And dsTran(0).qTrnCode = "SS" Then
                                    'No Credit
                                    iTradeLimit = 1000000000000
                                Else

                                    ' Example: a limit of 20,000.00 with an OrderCost of 5,000.00
                                    ' at rate 2 gives 20,000.00 + 2,500.00 = 22,500.00.
                                    iTradeLimit = iTradeLimit + (Math.Round(dsTran(0).OrderCost / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))

                                End If

                                ' The amount here uses OrderQty from the freshly fetched row, not
                                ' from the grid, and divides by ExchgRateSF. Example: a price of
                                ' 2.50 on 4,000 units at rate 2 gives 5,000.00, which is within
                                ' 22,500.00. An amount equal to the limit also passes.
                                If iTradeLimit >= Math.Round(Math.Round(e.Value, 12, MidpointRounding.AwayFromZero) * dsTran(0).OrderQty / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero) Then
                                    Dim ValueAllowByPriceLimit As Boolean = False
                                    Dim dblMargin As Double = 0.0
                                    Dim blnWarningPriceLimit As Boolean = False
                                    ' RSWarningPriceLimit decides whether a price outside the
                                    ' stock's price limit only warns (True) or rejects the edit
                                    ' (False).
                                    blnWarningPriceLimit = CBool(FendarenServices.UtilityService.GetCompanySetting("RSWarningPriceLimit"))

                                    ' A buy (SP) is checked against the upside limit returned for
                                    ' "B", and every other code against the downside limit for
                                    ' "S". A margin of -1 skips the test, and a price exactly on
                                    ' the limit passes.
                                    If dsTran(0).qTrnCode = "SP" Then
                                        dblMargin = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(dsTran(0).qStockCode, "B")
                                        If dblMargin <> -1 And CDbl(e.Value) > dblMargin Then
                                            If blnWarningPriceLimit Then
                                                XtraMessageBox.Show("Warning! Price entered over Upside Limit: " & dblMargin.ToString, "Upside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                ValueAllowByPriceLimit = True
                                            Else
                                                'break old flow
                                                XtraMessageBox.Show(MyLanguage.Str_PriceOverPriceLimit & dblMargin.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            End If
                                        Else
                                            ' Prices within the limit, or for a stock with no
                                            ' limit, are allowed without a message.
                                            ValueAllowByPriceLimit = True
                                        End If
                                    Else
                                        dblMargin = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(dsTran(0).qStockCode, "S")
                                        If dblMargin <> -1 And CDbl(e.Value) < dblMargin Then
                                            If blnWarningPriceLimit Then
                                                XtraMessageBox.Show("Warning! Price entered below Downside Limit: " & dblMargin.ToString, "Downside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                ValueAllowByPriceLimit = True
                                            Else
                                                'break old flow
                                                XtraMessageBox.Show(MyLanguage.Str_PriceBelowPriceLimit & dblMargin.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            End If
                                        Else
                                            ValueAllowByPriceLimit = True
                                        End If
                                    End If

                                    ' When the price limit rejected the value,
                                    ' ValueAllowByPriceLimit is still False, and the Else below
                                    ' rejects the edit without saving.
                                    If ValueAllowByPriceLimit = True Then

                                        ' Rebuilds the row from the new price. OrderMV is quantity
                                        ' times price, rounded to 2 places away from zero, and
                                        ' OrderCost is set equal to it. Example: 4,000 units at
                                        ' 2.50 give OrderMV and OrderCost of 10,000.00.
                                        dsTran(0).OrderPrice = Math.Round(e.Value, 12, MidpointRounding.AwayFromZero)
                                        dsTran(0).OrderMV = (Math.Round(dsTran(0).OrderQty * dsTran(0).OrderPrice, 2, MidpointRounding.AwayFromZero))
                                        dsTran(0).OrderCost = dsTran(0).OrderMV

                                        ' Each saved change stamps the current user and the
                                        ' service's system time as KeyInBy and KeyInDate.
                                        dsTran(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                        dsTran(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                                        ' The daily purchase threshold is evaluated only for a
                                        ' positive quantity and a positive new price. Otherwise
                                        ' the row is saved without it.
                                        If dsTran(0).OrderQty > 0 And e.Value > 0 Then

                                            'new daily threshold
                                            Dim d_Qty As Double = IIf(Not CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderQty") > 0) = 0, Math.Round(CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderQty")) * CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderPrice")), 2), 0)
                                            ' d_Qty, just above, is the old order amount. The
                                            ' unposted grid row still shows the previous OrderQty
                                            ' and OrderPrice, so d_Qty is their product rounded to
                                            ' 2 places (midpoints to even, since no mode is
                                            ' given), or 0 when the shown quantity is not
                                            ' positive. The Not and comparison only choose between
                                            ' those two cases.
                                            Dim d_ExchgRateSF As Double = CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ExchgRateSF"))
                                            Dim d_CPL As Double = 0.0
                                            Dim d_NPT As Double = 0.0

                                            ' The threshold applies only when DailyThresHold is on
                                            ' and the alert level reads "ORDER". The allocation
                                            ' branches test for "ALLOCATION", so either the order
                                            ' columns or the allocation columns raise it, not
                                            ' both. At least one active tier row must also come
                                            ' back.
                                            If CBool(FendarenServices.UtilityService.GetCompanySetting("DailyThresHold")) And (FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel")).ToUpper = "ORDER" Then
                                                Dim dt As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                                                dt = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger

                                                If dt.Rows.Count > 0 Then
                                                    ' The projected level is the current purchase level
                                                    ' for the trade date minus the change in signed
                                                    ' amount, where SP amounts count as negative. A
                                                    ' larger buy raises the level and a larger sell
                                                    ' lowers it. Example: a level of 1,000,000 for a buy
                                                    ' going from 10,000 to 12,000 at rate 1 gives
                                                    ' 1,000,000 - (-12,000 - -10,000) = 1,002,000.
                                                    d_CPL = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(CDate(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "TradeDate"))) - (IIf(e.Value = 0, 0, (IIf(dsTran(0).qTrnCode = "SP", ((dsTran(0).OrderCost / d_ExchgRateSF) * -1), (dsTran(0).OrderCost / d_ExchgRateSF)))) - IIf(dsTran(0).qTrnCode = "SP", ((d_Qty / d_ExchgRateSF) * -1), (d_Qty / d_ExchgRateSF)))
                                                    d_NPT = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt
                                                    LblCPLAmt.Text = "RM " & FormatNumber(d_CPL, 2)
                                                    LblNPTAmt.Text = "RM " & FormatNumber(d_NPT, 2)
                                                    ' When the projected level exceeds the tier amount,
                                                    ' the user is asked. Yes marks bl so SendEmailAlert
                                                    ' runs after the save. No restores the labels
                                                    ' through RefreshDailyThreshold and rejects the edit
                                                    ' before anything is saved.
                                                    If d_CPL > d_NPT Then
                                                        LblCPLAmt.ForeColor = Color.Crimson
                                                        Dim copy As DialogResult = XtraMessageBox.Show(MyLanguage.Str_PurchaseLevelBreached, MyLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                                        If copy = DialogResult.Yes Then
                                                            bl = True
                                                        Else
                                                            'reverse back old value of CPL
                                                            RefreshDailyThreshold()
                                                            e.Valid = False
                                                            Exit Sub
                                                        End If
                                                    Else
                                                        ' Within the tier amount, the label goes back to
                                                        ' black in case an earlier edit had turned it
                                                        ' crimson.
                                                        LblCPLAmt.ForeColor = Color.Black
                                                    End If
                                                End If
                                            End If
                                        End If

                                        ' The save comes after every check, so a rejected edit
                                        ' leaves the server row unchanged. The alert email follows
                                        ' the save, and the grid and threshold labels are reloaded
                                        ' last to show the stored values.
                                        FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dsTran)

                                        If bl = True Then
                                            SendEmailAlert()
                                        End If

                                        RefreshGrid()
                                        RefreshDailyThreshold()
                                    Else
                                        'invalid price entered
                                        e.Valid = False
                                    End If
                                Else
                                    'limit checking
                                    e.Valid = False
                                    ' This Else covers a trade-limit breach: the edit is rejected
                                    ' and the dashboard breach message is shown.
                                    XtraMessageBox.Show(MyLanguage.Str_BreachNotAllowedInDashboard, MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        Else
                            ' The second fetch returned no row, so the edit is rejected without a
                            ' message.
                            e.Valid = False
                        End If

                    ElseIf GridView.FocusedColumn.FieldName = "OrderQty" Then
                        ' The quantity branch fetches the order itself and has no sell-at-loss or
                        ' price-limit step, only the dealer and trade limits and the threshold.
                        Dim sOrderId As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qOrderID")
                        Dim dsTran As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                        dsTran = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrderID(sOrderId)

                        If dsTran.Rows.Count > 0 Then

                            Dim DealEqtAvailLimit As Double = 0.0
                            Dim dMaxLimit As Double = 0.0
                            Dim bl As Boolean = False

                            ' Same dealer limit refresh as the price branch, type "O". Here both
                            ' the unit limit and the value limit from the call are used.
                            Call RefreshDealerLimit_SingleRow(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qFundCode"), GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qCPCode"), _
                                                      GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qStockCode"), "O", GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ExchgRateSF"), DealEqtAvailLimit, dMaxLimit)

                            ' Adds back the order's current OrderQty, so the order's own units do
                            ' not count against the dealer unit limit. Example: 2,000 units
                            ' available plus a current order of 3,000 allows up to 5,000 units.
                            DealEqtAvailLimit = DealEqtAvailLimit + dsTran(0).OrderQty

                            ' The dealer value limit is scaled by ExchgRateSF and the current
                            ' OrderCost is added back before the quantity checks use them.
                            dMaxLimit = Math.Round(dMaxLimit * dsTran(0).ExchgRateSF, 2) + (Math.Round(dsTran(0).OrderCost, 2, MidpointRounding.AwayFromZero))

                            ' Two dealer checks run in turn: units first, then value. For the
                            ' value check, the value limit is turned into units by dividing it by
                            ' the price shown in the grid. Example: with dMaxLimit 15,000.00 at
                            ' 2.50, up to 6,000 units pass the value check. So 5,500 units fail
                            ' when 5,000 units are available, but pass both checks when 8,000 are
                            ' available.
                            If e.Value > DealEqtAvailLimit Then
                                'break unit
                                XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(DealEqtAvailLimit.ToString, 2) & vbNewLine & "Total Transaction Amount: " & FormatNumber((Math.Abs(e.Value)).ToString, 2).ToString & _
                                             vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                e.Valid = False
                            ElseIf e.Value > (dMaxLimit / CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderPrice").ToString)) Then
                                'break value
                                XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber((Math.Round(dMaxLimit / CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderPrice").ToString), 2, MidpointRounding.AwayFromZero)).ToString, 2) & vbNewLine & "Total Transaction Amount: " & FormatNumber((Math.Abs(e.Value)).ToString, 2).ToString & _
                                             vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                e.Valid = False
                            Else
                                Dim iTradeLimit As Double = 0.0
                                Dim bLimitCredit As Boolean = False
                                Dim bMaxLimit As Double = 0.0
                                ' Same trade-limit call as the price branch, level "O", side "B"
                                ' for SP and "S" otherwise.
                                iTradeLimit = FendarenServices.LimitEngineService.GetLimit(bLimitCredit, dsTran(0).qFundCode, dsTran(0).qStockCode, _
                                                              IIf(dsTran(0).qTrnCode = "SP", "B", "S"), "O", _
                                                              FendarenServices.RadarStockService.GetSettlementLength(dsTran(0).qStockCode), 1, bMaxLimit)

                                ' For a sell without credit, the limit gains the value of the
                                ' CurrentHolding shown in the grid, at the row's current
                                ' OrderPrice, divided by ExchgRateSF. The holding text is
                                ' converted to a number implicitly. Example: 10,000 units held at
                                ' 2.50 and rate 1 add 25,000.00.
                                If bLimitCredit = False And dsTran(0).qTrnCode = "SS" Then

                                    iTradeLimit = iTradeLimit + (Math.Round(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "CurrentHolding").ToString * dsTran(0).OrderPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))

                                Else
                                    ' Otherwise the order's current cost is added back. For a
                                    ' sell, that total is then capped at the holding value, so the
                                    ' comparison below cannot pass a sell above what is held.
                                    ' Example: a limit of 30,000.00 plus a cost of 5,000.00 is
                                    ' 35,000.00, cut to 25,000.00 for 10,000 units held at 2.50.
                                    iTradeLimit = iTradeLimit + (Math.Round(dsTran(0).OrderCost / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))

                                    If iTradeLimit > Math.Round(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "CurrentHolding").ToString * dsTran(0).OrderPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero) And dsTran(0).qTrnCode = "SS" Then
                                        iTradeLimit = (Math.Round(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "CurrentHolding").ToString * dsTran(0).OrderPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))
                                    End If

                                End If

                                ' The new quantity is rounded to 2 places, priced at the row's
                                ' unchanged OrderPrice and divided by ExchgRateSF. Example: 9,000
                                ' units at 2.50 and rate 1 give 22,500.00, which is within a
                                ' 25,000.00 cap.
                                If iTradeLimit >= Math.Round(Math.Round(e.Value, 2, MidpointRounding.AwayFromZero) * dsTran(0).OrderPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero) Then

                                    ' Saves the same 2-place quantity that was compared above.
                                    ' OrderMV and OrderCost follow from it at the unchanged price.
                                    dsTran(0).OrderQty = Math.Round(e.Value, 2, MidpointRounding.AwayFromZero)
                                    dsTran(0).OrderMV = (Math.Round(dsTran(0).OrderQty * dsTran(0).OrderPrice, 2, MidpointRounding.AwayFromZero))
                                    dsTran(0).OrderCost = dsTran(0).OrderMV

                                    dsTran(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                    dsTran(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                                    ' As in the price branch, the threshold step needs both the
                                    ' saved quantity and the entered value to be positive.
                                    If dsTran(0).OrderQty > 0 And e.Value > 0 Then

                                        'new daily threshold
                                        Dim d_Qty As Double = IIf(Not CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderQty") > 0) = 0, Math.Round(CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderQty")) * CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderPrice")), 2), 0)
                                        ' d_Qty, just above, is again the old amount from the
                                        ' unposted grid row, while dsTran now holds the new cost.
                                        ' So the difference below reflects this quantity change
                                        ' alone.
                                        Dim d_ExchgRateSF As Double = CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ExchgRateSF"))
                                        Dim d_CPL As Double = 0.0
                                        Dim d_NPT As Double = 0.0

                                        If CBool(FendarenServices.UtilityService.GetCompanySetting("DailyThresHold")) And (FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel")).ToUpper = "ORDER" Then
                                            Dim dt As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                                            dt = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger

                                            If dt.Rows.Count > 0 Then
                                                ' Same ORDER-level projection as the price branch.
                                                ' Example: a sell (SS) whose cost drops from 10,000
                                                ' to 8,000 at rate 1 turns a level of 1,000,000 into
                                                ' 1,000,000 - (8,000 - 10,000) = 1,002,000.
                                                d_CPL = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(CDate(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "TradeDate"))) - (IIf(e.Value = 0, 0, (IIf(dsTran(0).qTrnCode = "SP", ((dsTran(0).OrderCost / d_ExchgRateSF) * -1), (dsTran(0).OrderCost / d_ExchgRateSF)))) - IIf(dsTran(0).qTrnCode = "SP", ((d_Qty / d_ExchgRateSF) * -1), (d_Qty / d_ExchgRateSF)))
                                                d_NPT = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt
                                                LblCPLAmt.Text = "RM " & FormatNumber(d_CPL, 2)
                                                LblNPTAmt.Text = "RM " & FormatNumber(d_NPT, 2)
                                                ' Yes marks bl for the email after saving. No resets
                                                ' the labels and rejects the edit before the save.
                                                If d_CPL > d_NPT Then
                                                    LblCPLAmt.ForeColor = Color.Crimson
                                                    Dim copy As DialogResult = XtraMessageBox.Show(MyLanguage.Str_PurchaseLevelBreached, MyLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                                    If copy = DialogResult.Yes Then
                                                        bl = True
                                                    Else
                                                        'reverse back old value of CPL
                                                        RefreshDailyThreshold()
                                                        e.Valid = False
                                                        Exit Sub
                                                    End If
                                                Else
                                                    LblCPLAmt.ForeColor = Color.Black
                                                End If
                                            End If
                                        End If
                                    End If

                                    ' Saved only after every check has passed. The email, grid
                                    ' reload and label reload follow in the same order as in the
                                    ' price branch.
                                    FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dsTran)

                                    If bl = True Then
                                        SendEmailAlert()
                                    End If

                                    RefreshGrid()
                                    RefreshDailyThreshold()

                                Else
                                    'limit breach
                                    e.Valid = False
                                    ' A trade-limit breach on the quantity rejects the edit and
                                    ' shows the dashboard breach message.
                                    XtraMessageBox.Show(MyLanguage.Str_BreachNotAllowedInDashboard, MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)

                                End If

                            End If
                        Else
                            ' No row on the second fetch rejects the quantity edit without a
                            ' message.
                            e.Valid = False
                        End If

                    ElseIf GridView.FocusedColumn.FieldName = "AlloPrice" Then

                        'user enter value for allocation price
                        '-calc limit 
                        Dim ValueAllow As Boolean = True

                        ' The allocation price gets the same sell-at-loss prompt as the order
                        ' price, keyed on the qTrnCode shown in the grid. A No answer stops the
                        ' handler before the order is fetched again.
                        If FendarenServices.UtilityService.GetCompanySetting("RSWarningSellAtLoss") = True Then
                            ' Check Sell at loss 
                            If GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qTrnCode").ToString.ToUpper = "SS" Then
                                Dim d_FundCode As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qFundCode").ToString
                                Dim d_StockCode As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qStockCode").ToString
                                Dim d_AvgCost As Double = 0.0
                                d_AvgCost = FendarenServices.RadarStockService.GetAvgCostSCByDateFundStock(FendarenServices.UtilityService.GetBoBizDate(0, -1), d_FundCode, d_StockCode)

                                If CDbl(e.Value) < d_AvgCost Then
                                    Dim v_Copy As DialogResult = XtraMessageBox.Show("Selling price are lower then average cost price!" & vbNewLine & "Do you want to continue?", _
                                                        MyLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                                    If v_Copy = DialogResult.Yes Then
                                        ValueAllow = True
                                    Else
                                        ValueAllow = False
                                    End If
                                End If
                            End If
                        End If

                        If ValueAllow = False Then
                            e.Valid = False
                            Exit Sub
                        End If

                        Dim sOrderId As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qOrderID")
                        Dim dsTran As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                        ' The row is fetched again for the allocation checks and for the save.
                        dsTran = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrderID(sOrderId)

                        If dsTran.Rows.Count > 0 Then
                            Dim bl As Boolean = False

                            Dim iTradeLimit As Double = 0.0
                            Dim bLimitCredit As Boolean = False
                            Dim bMaxLimit As Double = 0.0
                            ' Allocation edits read the trade limit at level "A" instead of the
                            ' "O" used for order edits. Allocation columns have no dealer-limit
                            ' step.
                            iTradeLimit = FendarenServices.LimitEngineService.GetLimit(bLimitCredit, dsTran(0).qFundCode, dsTran(0).qStockCode, _
                                                      IIf(dsTran(0).qTrnCode = "SP", "B", "S"), "A", _
                                                      FendarenServices.RadarStockService.GetSettlementLength(dsTran(0).qStockCode), 1, bMaxLimit)

                            ' A sell without credit gets the one-trillion limit. Any other case
                            ' adds back the current AlloCost divided by ExchgRateSF, so the
                            ' allocation is not counted against itself.
                            If bLimitCredit = False And dsTran(0).qTrnCode = "SS" Then
                                'No Credit
                                iTradeLimit = 1000000000000
                            Else

                                iTradeLimit = iTradeLimit + (Math.Round(dsTran(0).AlloCost / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))

                            End If

                            ' The new allocation amount is the 12-place price times the row's
                            ' AlloQty, divided by ExchgRateSF and rounded to 2 places. Example:
                            ' 1,000 units at 2.00 and rate 1 give 2,000.00.
                            If iTradeLimit >= Math.Round(Math.Round(e.Value, 12, MidpointRounding.AwayFromZero) * dsTran(0).AlloQty / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero) Then

                                Dim blnWarningPriceLimit As Boolean = False
                                ' The same warn-or-reject price limit as the order price applies
                                ' here: "B" for SP, "S" otherwise, and a margin of -1 means the
                                ' stock has no limit.
                                blnWarningPriceLimit = CBool(FendarenServices.UtilityService.GetCompanySetting("RSWarningPriceLimit"))
                                Dim ValueAllowByPriceLimit As Boolean = False
                                Dim dblMargin As Double = 0.0

                                If dsTran(0).qTrnCode = "SP" Then
                                    dblMargin = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(dsTran(0).qStockCode, "B")
                                    If dblMargin <> -1 And CDbl(e.Value) > dblMargin Then
                                        If blnWarningPriceLimit Then
                                            XtraMessageBox.Show("Warning! Price entered over Upside Limit: " & dblMargin.ToString, "Upside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ValueAllowByPriceLimit = True
                                        Else
                                            'break old flow
                                            XtraMessageBox.Show(MyLanguage.Str_PriceOverPriceLimit & dblMargin.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If
                                    Else
                                        ValueAllowByPriceLimit = True
                                    End If
                                Else
                                    dblMargin = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(dsTran(0).qStockCode, "S")
                                    If dblMargin <> -1 And CDbl(e.Value) < dblMargin Then
                                        If blnWarningPriceLimit Then
                                            XtraMessageBox.Show("Warning! Price entered below Downside Limit: " & dblMargin.ToString, "Downside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ValueAllowByPriceLimit = True
                                        Else
                                            'break old flow
                                            XtraMessageBox.Show(MyLanguage.Str_PriceBelowPriceLimit & dblMargin.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If
                                    Else
                                        ValueAllowByPriceLimit = True
                                    End If
                                End If

                                If ValueAllowByPriceLimit = True Then

                                    ' strTrnCode maps SP to "B" and every other code to "S" for
                                    ' the transaction levy calculation.
                                    Dim strTrnCode As String = IIf(dsTran(0).qTrnCode = "SP", "B", "S")

                                    dsTran(0).AlloPrice = Math.Round(e.Value, 12, MidpointRounding.AwayFromZero)
                                    ' AlloMv is quantity times the 12-place price, rounded to 2
                                    ' places and then passed through CurrencyRound for the
                                    ' settlement currency. AlloCost is set equal to it, and a
                                    ' later allocation edit adds this value back in its limit
                                    ' check.
                                    dsTran(0).AlloMv = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).AlloQty * dsTran(0).AlloPrice, 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency)
                                    dsTran(0).AlloCost = dsTran(0).AlloMv

                                    ' Each fee is computed in "SEPARATE" mode from the gross
                                    ' amount AlloQty * AlloPrice, passed twice. Brokerage also has
                                    ' the row's WSProfit added, and OtherFee is reset to 0.
                                    dsTran(0).BrokerageFee = FendarenServices.RadarStockService.GetCalBrokerageFee("SEPARATE", dsTran(0).qFundCode, dsTran(0).qStockCode, dsTran(0).qCPCode, dsTran(0).MarriedDeal, dsTran(0).MarriedBroRate, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty, dsTran(0).SettCurrency) + dsTran(0).WSProfit
                                    dsTran(0).ClearingFee = FendarenServices.RadarStockService.GetCalClearingFee("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)
                                    dsTran(0).OtherFee = 0
                                    dsTran(0).StampDuty = FendarenServices.RadarStockService.GetCalStampDutyFee("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).ExchgRateSF, dsTran(0).SettCurrency)
                                    dsTran(0).VATF = FendarenServices.RadarStockService.GetCalVATF("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)
                                    dsTran(0).SalesTax = FendarenServices.RadarStockService.GetCalSalesTax("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)
                                    dsTran(0).TransactionLevy = FendarenServices.RadarStockService.GetCalTransactionLevy(strTrnCode, "SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)

                                    ' Calculate GST 
                                    Dim sCtry As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", dsTran(0).qCPCode, "")
                                    ' The GST rate is looked up under tax code "BROFEEEQ" for the
                                    ' trade date, using the counterparty's qCountry read from
                                    ' aaAAACounterPartySdf. VAT is brokerage times that rate,
                                    ' rounded and then currency-rounded, and GSTRevCharge is
                                    ' cleared.
                                    Dim GSTRate As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", dsTran(0).TradeDate, sCtry, dsTran(0).qFundCode, dsTran(0).qStockCode, dsTran(0).qCPCode)
                                    dsTran(0).VAT = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).BrokerageFee * GSTRate, 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency)
                                    dsTran(0).GSTRevCharge = 0

                                    ' For a buy (SP), both proceeds are negative: GrossProceed is
                                    ' minus AlloMv, and NetProceed is minus the gross plus all
                                    ' fees. Other codes take the fees off a positive gross.
                                    ' Example: 1,000 units at 2.00 with fees of 15.50 give a
                                    ' NetProceed of -2,015.50 for SP and 1,984.50 for SS.
                                    If dsTran(0).qTrnCode = "SP" Then
                                        dsTran(0).GrossProceed = CDec((dsTran(0).AlloMv * -1))
                                        dsTran(0).NetProceed = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).AlloQty * dsTran(0).AlloPrice + dsTran(0).BrokerageFee + dsTran(0).ClearingFee + dsTran(0).StampDuty + dsTran(0).OtherFee + dsTran(0).VAT + dsTran(0).VATF + dsTran(0).SalesTax + dsTran(0).TransactionLevy, 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency) * -1
                                    Else

                                        dsTran(0).GrossProceed = (dsTran(0).AlloMv)
                                        dsTran(0).NetProceed = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).AlloQty * dsTran(0).AlloPrice - (dsTran(0).BrokerageFee + dsTran(0).ClearingFee + dsTran(0).StampDuty + dsTran(0).OtherFee + dsTran(0).VAT + dsTran(0).VATF + dsTran(0).SalesTax + dsTran(0).TransactionLevy), 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency)

                                    End If

                                    dsTran(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                    dsTran(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                                    ' The allocation threshold step needs a positive AlloQty on
                                    ' the saved row and a positive new price.
                                    If dsTran(0).AlloQty > 0 And e.Value > 0 Then

                                        'new daily threshold
                                        Dim d_Qty As Double = IIf(Not CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "AlloQty") > 0) = 0, CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "NetProceed")), 0)
                                        ' d_Qty, just above, is the old NetProceed shown in the
                                        ' grid when the shown AlloQty is positive, and 0
                                        ' otherwise. Unlike the order branches, it is a signed
                                        ' proceeds figure rather than quantity times price.
                                        Dim d_ExchgRateSF As Double = CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ExchgRateSF"))
                                        Dim d_CPL As Double = 0.0
                                        Dim d_NPT As Double = 0.0

                                        ' This step applies only when the alert level reads
                                        ' "ALLOCATION", with at least one active tier row.
                                        If CBool(FendarenServices.UtilityService.GetCompanySetting("DailyThresHold")) And (FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel")).ToUpper = "ALLOCATION" Then
                                            Dim dt As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                                            dt = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger
                                            If dt.Rows.Count > 0 Then
                                                ' NetProceed already carries its sign (negative for
                                                ' SP), so the change is used as it stands. Example:
                                                ' a level of 500,000 with an old net of -2,000 and a
                                                ' new net of -2,015.50 at rate 1 gives 500,000 -
                                                ' (-2,015.50 + 2,000) = 500,015.50.
                                                d_CPL = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(CDate(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "TradeDate"))) - (IIf(e.Value = 0, 0, (dsTran(0).NetProceed / d_ExchgRateSF)) - (d_Qty / d_ExchgRateSF))
                                                d_NPT = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt
                                                ' The label also shows the level as a percentage of
                                                ' the tier amount, rounded to 4 places, or 0 when
                                                ' the tier amount is 0. Example: 500,015.50 against
                                                ' a tier of 800,000 shows 62.5019 %.
                                                LblCPLAmt.Text = "RM " & FormatNumber(d_CPL, 2) & " ( " & IIf(d_NPT = 0, 0, Math.Round((d_CPL / d_NPT * 100), 4)).ToString & " % )"
                                                LblNPTAmt.Text = "RM " & FormatNumber(d_NPT, 2)
                                                ' When the projected level exceeds the tier amount,
                                                ' Yes marks bl so the email is sent after saving. No
                                                ' restores the labels and rejects the price before
                                                ' the approval call or the save.
                                                If d_CPL > d_NPT Then
                                                    LblCPLAmt.ForeColor = Color.Crimson
                                                    Dim copy As DialogResult = XtraMessageBox.Show(MyLanguage.Str_PurchaseLevelBreached, MyLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                                    If copy = DialogResult.Yes Then
                                                        bl = True
                                                    Else
                                                        'reverse back old value of CPL
                                                        RefreshDailyThreshold()
                                                        e.Valid = False
                                                        Exit Sub
                                                    End If
                                                Else
                                                    LblCPLAmt.ForeColor = Color.Black
                                                End If
                                            End If
                                        End If
                                    End If

                                    ' The row's qStkTrnID is passed to
                                    ' FoAAAAApprovalTrnReverseByEventTrxID on every accepted
                                    ' allocation price, before the row itself is saved.
                                    FendarenServices.SDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID(dsTran(0).qStkTrnID)

                                    ' Moves the OmgeoFlag on: M, M1, C1, C2 and D become PA, RN
                                    ' becomes RM, RA becomes RB, and any other value is left
                                    ' unchanged.
                                    If dsTran(0).OmgeoFlag.Equals("M") OrElse dsTran(0).OmgeoFlag.Equals("M1") OrElse dsTran(0).OmgeoFlag.Equals("C1") OrElse dsTran(0).OmgeoFlag.Equals("C2") OrElse dsTran(0).OmgeoFlag.Equals("D") Then
                                        dsTran(0).OmgeoFlag = "PA" 'trigger matching pair
                                    ElseIf dsTran(0).OmgeoFlag.Equals("RN") Then
                                        dsTran(0).OmgeoFlag = "RM"
                                    ElseIf dsTran(0).OmgeoFlag.Equals("RA") Then
                                        dsTran(0).OmgeoFlag = "RB"
                                    End If

                                    ' The new OmgeoFlag reaches the server in this same update as
                                    ' the price, fees and proceeds.
                                    FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dsTran)

                                    If bl = True Then
                                        SendEmailAlert()
                                    End If

                                    RefreshGrid()
                                    RefreshDailyThreshold()
                                Else
                                    'invalid price entered
                                    e.Valid = False
                                End If

                            Else
                                ' A trade-limit breach rejects the allocation price and shows the
                                ' dashboard breach message.
                                e.Valid = False
                                XtraMessageBox.Show(MyLanguage.Str_BreachNotAllowedInDashboard, MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            ' No row on the second fetch rejects the allocation price without a
                            ' message.
                            e.Valid = False
                        End If

                    ElseIf GridView.FocusedColumn.FieldName = "AlloQty" Then
                        'user enter quantity
                        'break limit qty over order qty

                        Dim dOrderQty As Double = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "OrderQty")
                        ' The order quantity is read from the grid's display text and converted
                        ' implicitly. An allocation may equal it but not exceed it. Example: an
                        ' order of 10,000 with an entry of 10,500 reports 500.00 units over.
                        If e.Value > dOrderQty Then
                            XtraMessageBox.Show(MyLanguage.Str_AllocationUnitMoreThanOrderUnit & vbNewLine & FormatNumber(CDbl(e.Value) - dOrderQty, 2) & MyLanguage.Str_UnitsOverflow, MyLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            e.Valid = False
                        Else

                            ' The allocation quantity is checked and saved only when the grid
                            ' shows a positive allocation price; the text is compared with 0 by
                            ' implicit conversion. Without a price, the user is told to enter one
                            ' and the grid is reloaded, with no save.
                            If GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "AlloPrice") > 0 Then
                                'proceed checking limit 

                                Dim sOrderId As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qOrderID")
                                Dim dsTran As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                                dsTran = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrderID(sOrderId)

                                If dsTran.Rows.Count > 0 Then
                                    Dim bl As Boolean = False

                                    Dim iTradeLimit As Double = 0.0
                                    Dim bLimitCredit As Boolean = False
                                    Dim bMaxLimit As Double = 0.0
                                    ' Same level "A" trade-limit call as the allocation price
                                    ' branch.
                                    iTradeLimit = FendarenServices.LimitEngineService.GetLimit(bLimitCredit, dsTran(0).qFundCode, dsTran(0).qStockCode, _
                                                              IIf(dsTran(0).qTrnCode = "SP", "B", "S"), "A", _
                                                              FendarenServices.RadarStockService.GetSettlementLength(dsTran(0).qStockCode), 1, bMaxLimit)

                                    If bLimitCredit = False And dsTran(0).qTrnCode = "SS" Then

                                        ' For a sell without credit, the limit gains the value of
                                        ' the shown CurrentHolding at the row's current AlloPrice,
                                        ' divided by ExchgRateSF. Example: 10,000 units held at
                                        ' 2.00 and rate 1 add 20,000.00.
                                        iTradeLimit = iTradeLimit + (Math.Round(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "CurrentHolding").ToString * dsTran(0).AlloPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))

                                    Else
                                        ' Otherwise the current AlloCost is added back. For a
                                        ' sell, the total is then capped at the holding value
                                        ' priced at AlloPrice, so the comparison below cannot
                                        ' allow more than is held.
                                        iTradeLimit = iTradeLimit + (Math.Round(dsTran(0).AlloCost / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))

                                        If iTradeLimit > (Math.Round(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "CurrentHolding").ToString * dsTran(0).AlloPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero)) And dsTran(0).qTrnCode = "SS" Then
                                            iTradeLimit = (Math.Round(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "CurrentHolding").ToString * dsTran(0).AlloPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero))
                                        End If

                                    End If

                                    ' The quantity is rounded to 2 places, priced at the current
                                    ' AlloPrice and divided by ExchgRateSF. Example: 8,000 units
                                    ' at 2.00 and rate 1 give 16,000.00, which passes a 20,000.00
                                    ' cap.
                                    If iTradeLimit >= Math.Round(Math.Round(e.Value, 2, MidpointRounding.AwayFromZero) * dsTran(0).AlloPrice / dsTran(0).ExchgRateSF, 2, MidpointRounding.AwayFromZero) Then

                                        Dim strTrnCode As String = IIf(dsTran(0).qTrnCode = "SP", "B", "S")

                                        ' Saves the rounded quantity. AlloMv, AlloCost, the fees,
                                        ' GST and proceeds are then recomputed exactly as in the
                                        ' allocation price branch.
                                        dsTran(0).AlloQty = Math.Round(e.Value, 2, MidpointRounding.AwayFromZero)
                                        dsTran(0).AlloMv = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).AlloQty * dsTran(0).AlloPrice, 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency)
                                        dsTran(0).AlloCost = dsTran(0).AlloMv

                                        dsTran(0).BrokerageFee = FendarenServices.RadarStockService.GetCalBrokerageFee("SEPARATE", dsTran(0).qFundCode, dsTran(0).qStockCode, dsTran(0).qCPCode, dsTran(0).MarriedDeal, dsTran(0).MarriedBroRate, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty, dsTran(0).SettCurrency) + dsTran(0).WSProfit
                                        dsTran(0).ClearingFee = FendarenServices.RadarStockService.GetCalClearingFee("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)
                                        dsTran(0).OtherFee = 0
                                        dsTran(0).StampDuty = FendarenServices.RadarStockService.GetCalStampDutyFee("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).ExchgRateSF, dsTran(0).SettCurrency)
                                        dsTran(0).VATF = FendarenServices.RadarStockService.GetCalVATF("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)
                                        dsTran(0).SalesTax = FendarenServices.RadarStockService.GetCalSalesTax("SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)
                                        dsTran(0).TransactionLevy = FendarenServices.RadarStockService.GetCalTransactionLevy(strTrnCode, "SEPARATE", dsTran(0).qCPCode, dsTran(0).qStockCode, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).AlloQty * dsTran(0).AlloPrice, dsTran(0).SettCurrency)

                                        ' Calculate GST 
                                        Dim sCtry As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", dsTran(0).qCPCode, "")
                                        Dim GSTRate As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", dsTran(0).TradeDate, sCtry, dsTran(0).qFundCode, dsTran(0).qStockCode, dsTran(0).qCPCode)
                                        dsTran(0).VAT = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).BrokerageFee * GSTRate, 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency)
                                        dsTran(0).GSTRevCharge = 0

                                        If dsTran(0).qTrnCode = "SP" Then
                                            dsTran(0).GrossProceed = CDec((dsTran(0).AlloMv * -1))
                                            dsTran(0).NetProceed = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).AlloQty * dsTran(0).AlloPrice + dsTran(0).BrokerageFee + dsTran(0).ClearingFee + dsTran(0).StampDuty + dsTran(0).OtherFee + dsTran(0).VAT + dsTran(0).VATF + dsTran(0).SalesTax + dsTran(0).TransactionLevy, 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency) * -1
                                        Else

                                            dsTran(0).GrossProceed = (dsTran(0).AlloMv)
                                            dsTran(0).NetProceed = FendarenServices.UtilityService.CurrencyRound(Math.Round(dsTran(0).AlloQty * dsTran(0).AlloPrice - (dsTran(0).BrokerageFee + dsTran(0).ClearingFee + dsTran(0).StampDuty + dsTran(0).OtherFee + dsTran(0).VAT + dsTran(0).VATF + dsTran(0).SalesTax + dsTran(0).TransactionLevy), 2, MidpointRounding.AwayFromZero), dsTran(0).SettCurrency)

                                        End If

                                        dsTran(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                        dsTran(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                                        ' Uploaded becomes "F" for a positive allocation and "A"
                                        ' for zero or less. Neither value is "T", so the row stays
                                        ' editable here.
                                        If dsTran(0).AlloQty > 0 Then
                                            dsTran(0).Uploaded = "F"
                                        Else
                                            dsTran(0).Uploaded = "A"
                                        End If

                                        'new daily threshold
                                        Dim d_Qty As Double = IIf(Not CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "AlloQty") > 0) = 0, CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "NetProceed")), 0)
                                        ' Unlike the other branches, this threshold step is not
                                        ' gated on a positive quantity or price, so it runs on
                                        ' every accepted quantity, including zero. d_Qty above is
                                        ' the old NetProceed from the grid, or 0.
                                        Dim d_ExchgRateSF As Double = CDbl(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "ExchgRateSF"))
                                        Dim d_CPL As Double = 0.0
                                        Dim d_NPT As Double = 0.0

                                        If CBool(FendarenServices.UtilityService.GetCompanySetting("DailyThresHold")) And (FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel")).ToUpper = "ALLOCATION" Then
                                            Dim dt As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                                            dt = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger
                                            If dt.Rows.Count > 0 Then
                                                ' With a new quantity of 0, the new-proceeds term is
                                                ' dropped, so only the old proceeds are taken out.
                                                ' Example: a level of 500,000 with an old net of
                                                ' -2,000 at rate 1 becomes 500,000 - (0 - -2,000) =
                                                ' 498,000.
                                                d_CPL = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(CDate(GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "TradeDate"))) - (IIf(e.Value = 0, 0, (dsTran(0).NetProceed / d_ExchgRateSF)) - (d_Qty / d_ExchgRateSF))
                                                d_NPT = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt
                                                LblCPLAmt.Text = "RM " & FormatNumber(d_CPL, 2) & " ( " & IIf(d_NPT = 0, 0, Math.Round((d_CPL / d_NPT * 100), 4)).ToString & " % )"
                                                LblNPTAmt.Text = "RM " & FormatNumber(d_NPT, 2)
                                                ' A breach asks the user. No restores the labels and
                                                ' rejects the quantity before the approval call or
                                                ' the save.
                                                If d_CPL > d_NPT Then
                                                    LblCPLAmt.ForeColor = Color.Crimson
                                                    Dim copy As DialogResult = XtraMessageBox.Show(MyLanguage.Str_PurchaseLevelBreached, MyLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                                    If copy = DialogResult.Yes Then
                                                        bl = True
                                                    Else
                                                        'reverse back old value of CPL
                                                        RefreshDailyThreshold()
                                                        e.Valid = False
                                                        Exit Sub
                                                    End If
                                                Else
                                                    LblCPLAmt.ForeColor = Color.Black
                                                End If
                                            End If
                                        End If

                                        ' As with the allocation price, qStkTrnID is passed to
                                        ' FoAAAAApprovalTrnReverseByEventTrxID and the OmgeoFlag
                                        ' is moved on before the row is saved.
                                        FendarenServices.SDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID(dsTran(0).qStkTrnID)

                                        If dsTran(0).OmgeoFlag.Equals("M") OrElse dsTran(0).OmgeoFlag.Equals("M1") OrElse dsTran(0).OmgeoFlag.Equals("C1") OrElse dsTran(0).OmgeoFlag.Equals("C2") OrElse dsTran(0).OmgeoFlag.Equals("D") Then
                                            dsTran(0).OmgeoFlag = "PA" 'trigger matching pair
                                        ElseIf dsTran(0).OmgeoFlag.Equals("RN") Then
                                            dsTran(0).OmgeoFlag = "RM"
                                        ElseIf dsTran(0).OmgeoFlag.Equals("RA") Then
                                            dsTran(0).OmgeoFlag = "RB"
                                        End If

                                        ' Saved only after the limit check and any threshold
                                        ' prompt have passed.
                                        FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dsTran)

                                        If bl = True Then
                                            SendEmailAlert()
                                        End If

                                        RefreshGrid()
                                        RefreshDailyThreshold()

                                    Else
                                        'break limit
                                        e.Valid = False
                                        ' A trade-limit breach rejects the allocation quantity and
                                        ' shows the dashboard breach message.
                                        XtraMessageBox.Show(MyLanguage.Str_BreachNotAllowedInDashboard, MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                Else
                                    ' No row on the second fetch rejects the quantity without a
                                    ' message.
                                    e.Valid = False
                                End If

                            Else
                                'no allocation price
                                XtraMessageBox.Show(MyLanguage.Str_EnterAllocationPrice, MyLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                ' The grid is reloaded after the message, and e.Valid is left as
                                ' it was.
                                RefreshGrid()
                            End If
                        End If
                    ElseIf GridView.FocusedColumn.FieldName = "Remark" Then
                        ' A remark is saved as typed, with no limit or threshold checks beyond the
                        ' uploaded and breach guards at the top. If the second fetch finds no row,
                        ' nothing is saved and the edit is not rejected.
                        Dim sOrderId As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qOrderID")
                        Dim dsTran As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                        dsTran = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrderID(sOrderId)

                        If dsTran.Rows.Count > 0 Then
                            dsTran(0).Remark = e.Value.ToString
                            dsTran(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                            dsTran(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                            FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dsTran)
                            RefreshGrid()
                        End If
                    End If
                Else
                    ' Reached for every column when the order shows a breach ID. Nothing is
                    ' fetched beyond the first lookup.
                    XtraMessageBox.Show(MyLanguage.Str_BreachNotAllowedInDashboard, MyLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Valid = False
                End If
            Else
                ' Uploaded orders are locked for all columns, including Remark.
                XtraMessageBox.Show("No changes are allow for uploaded transaction.", "Transaction Uploaded", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Valid = False
            End If

        Catch ex As Exception
            ' HandleException is run under "PresentationPolicy". When it returns True, the
            ' exception is rethrown to the grid. Otherwise it is absorbed here, and e.Valid keeps
            ' whatever value it had when the exception was raised.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

End Class
