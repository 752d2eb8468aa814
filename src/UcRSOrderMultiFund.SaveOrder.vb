' Turns a grid of per-fund, per-broker order quantities into equity order transactions and saves
' them, along with any limit-breach approval requests they raise, with small helpers for the
' strategy-mode screen. SaveOrderMultiFund builds every order row in memory first. It then groups
' funds that have over-limit orders into breach approval and detail rows, writes all three tables
' inside one transaction scope, and only after commit sends a breach notification for each
' approval row. GetFirstValidBroker, CalGrossProceed and StrategyModeHideShow work on the
' control's broker-validity table, order grid and strategy-mode widgets. Every method routes
' exceptions through the same presentation policy, which decides whether to rethrow.
Imports System.Transactions
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Runtime.ExceptionServices
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarStock.DsProEqtFo
Imports FendarenServiceRef.RS_SDFEquity.dsSDFEquity
Imports FendarenServiceRef.RS_LimitEngine.DsProRskMo
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declaration"
#End Region

    ''' <summary>
    ''' Each row of v_DT is one fund instruction, with quantity columns Broker1 to Broker5 and a
    ''' RuleMax limit. The result is True only when the stock code is non-empty, v_DT has rows, and
    ''' the transaction scope completes. If the policy swallows an exception, the result stays
    ''' False.
    ''' </summary>
    Private Function SaveOrderMultiFund(v_DT As DataTable, v_strBreachType As String, v_strTranMode As String, v_strStockCode As String, v_dTranPrice As Double, v_bMarriedDeal As Boolean, v_dSpecialRate As Double, v_dtTradeDate As Date, v_dtSettleDate As Date) As Boolean
        Dim bSaved As Boolean
        Try
            bSaved = False
            ' An empty stock code skips all work and returns False without calling any service.
            If v_strStockCode.Length > 0 Then
                Dim dtPositionTrn As New FoEqtPositionTrnDataTable
                Dim dtFavBroker As New _FoEqtFavBrokerPdfDataTable
                Dim dtBreachApr As New _FoAAABreachAprTrnDataTable
                Dim dtBreachDetail As New _FoAAABreachDetailTrnDataTable
                ' RSOrderMethod controls grouping: "Group" gives one group ID per broker, shared
                ' by all that broker's fund rows, while "Individual" draws a new group ID for
                ' every order row.
                Dim strOrderMethod As String = FendarenServices.UtilityService.GetCompanySetting("RSOrderMethod")
                Dim strCurrency As String = FendarenServices.UtilityService.GetStockCurrency(v_strStockCode)
                ' Only the first returned row is read below, so the current user needs at least
                ' one favourite-broker row. With none, indexing throws and the exception policy
                ' decides the outcome.
                dtFavBroker = FendarenServices.SDFEquityService.GetFavBrokerByUserID(SecurityManager.CurrentUser.U_ID)
                If v_DT.Rows.Count > 0 Then
                    ' Each pass handles one favourite-broker slot, pairing the broker code from
                    ' the user's favourites with the same-numbered quantity column in v_DT.
                    For iBroker As Integer = 1 To 5
                        Dim strOrderGrpID As String = ""
                        If strOrderMethod = "Group" Then
                            strOrderGrpID = FendarenServices.UtilityService.GetFendarenRunNo("SOG")
                        End If
                        Dim bBreach As Boolean = False
                        Dim strBroker, strBrokerCol As String
                        If iBroker = 1 Then
                            strBroker = dtFavBroker(0).Broker1
                            strBrokerCol = "Broker1"
                        ElseIf iBroker = 2 Then
                            strBroker = dtFavBroker(0).Broker2
                            strBrokerCol = "Broker2"
                        ElseIf iBroker = 3 Then
                            strBroker = dtFavBroker(0).Broker3
                            strBrokerCol = "Broker3"
                        ElseIf iBroker = 4 Then
                            strBroker = dtFavBroker(0).Broker4
                            strBrokerCol = "Broker4"
                        ElseIf iBroker = 5 Then
                            strBroker = dtFavBroker(0).Broker5
                            strBrokerCol = "Broker5"
                        Else
                            strBroker = ""
                            strBrokerCol = ""
                        End If
                        ' For breach type "B", the whole broker is flagged when any fund that uses
                        ' this broker has a total across all five brokers above its RuleMax. For
                        ' example, 300+300+0+0+0 = 600 against RuleMax 500 flags the broker if
                        ' this fund's column is positive.
                        If v_strBreachType = "B" Then
                            For iRow As Integer = 0 To v_DT.Rows.Count - 1
                                If CDbl(v_DT.AsEnumerable(iRow)("Broker1")) + CDbl(v_DT.AsEnumerable(iRow)("Broker2")) + CDbl(v_DT.AsEnumerable(iRow)("Broker3")) + CDbl(v_DT.AsEnumerable(iRow)("Broker4")) + CDbl(v_DT.AsEnumerable(iRow)("Broker5")) > CDbl(v_DT.AsEnumerable(iRow)("RuleMax")) AndAlso CInt(v_DT.AsEnumerable(iRow)(strBrokerCol)) > 0 Then
                                    bBreach = True
                                End If
                            Next
                        End If
                        ' Only positive quantities become orders, so a fund with zero or a
                        ' negative number for this broker produces no row for it.
                        For iRow As Integer = 0 To v_DT.Rows.Count - 1
                            If CDbl(v_DT.AsEnumerable(iRow)(strBrokerCol)) > 0 Then
                                ' In Individual mode the broker-wide flag from the "B" check is
                                ' cleared for each row, so only the per-row test below can mark a
                                ' breach.
                                If strOrderMethod = "Individual" Then
                                    strOrderGrpID = FendarenServices.UtilityService.GetFendarenRunNo("SOG")
                                    bBreach = False
                                End If
                                ' A single broker quantity above RuleMax always flags a breach. In
                                ' Group mode the flag is not reset between rows, so it carries
                                ' forward to the broker's later funds.
                                If CDbl(v_DT.AsEnumerable(iRow)(strBrokerCol)) > CDbl(v_DT.AsEnumerable(iRow)("RuleMax")) Then
                                    bBreach = True
                                End If
                                ' Each order draws its own SOR order number and EQT transaction
                                ' number from the run-number service, so every saved row has
                                ' distinct IDs.
                                Dim strOrderID As String = FendarenServices.UtilityService.GetFendarenRunNo("SOR")
                                Dim drTrn As FoEqtPositionTrnRow = dtPositionTrn.NewFoEqtPositionTrnRow()
                                drTrn.qOrderID = strOrderID
                                drTrn.qStkTrnID = FendarenServices.UtilityService.GetFendarenRunNo("EQT")
                                drTrn.OrderGrpID = strOrderGrpID
                                drTrn.qInstructionID = v_DT.AsEnumerable(iRow)("InstructionID").ToString()
                                ' Any mode other than "BUY" (case-insensitive) is treated as a
                                ' sale.
                                If v_strTranMode.ToUpper() = "BUY" Then
                                    drTrn.qTrnCode = "SP"
                                Else
                                    drTrn.qTrnCode = "SS"
                                End If
                                drTrn.qFundCode = v_DT.AsEnumerable(iRow)("qFundCode").ToString()
                                drTrn.qStockCode = v_strStockCode
                                drTrn.SettCurrency = strCurrency
                                drTrn.OrderQty = CDec(v_DT.AsEnumerable(iRow)(strBrokerCol).ToString())
                                ' Market value and cost use the absolute quantity times price,
                                ' rounded half away from zero to two places. For example, 1500 ×
                                ' 2.335 = 3502.5 gives 3502.50.
                                drTrn.OrderMV = Math.Round(CDec(Math.Abs(drTrn.OrderQty) * v_dTranPrice), 2, MidpointRounding.AwayFromZero)
                                drTrn.OrderCost = Math.Round(CDec(Math.Abs(drTrn.OrderQty) * v_dTranPrice), 2, MidpointRounding.AwayFromZero)
                                drTrn.OrderPrice = v_dTranPrice
                                drTrn.WSPrice = 0
                                drTrn.qIssuerCode = "N/A"
                                drTrn.qIssuerGrpCode = "N/A"
                                drTrn.AlloQty = 0
                                drTrn.AlloMv = 0
                                drTrn.AlloCost = 0
                                drTrn.AlloPrice = 0
                                drTrn.WSProfit = 0
                                drTrn.WSSettledValue = 0
                                ' Gross proceeds are rounded to two places, then by the settlement
                                ' currency's rule, and made negative for purchases. For example,
                                ' buying 1000 at 2.5 gives −2500, and selling gives +2500.
                                drTrn.GrossProceed = CDec(FendarenServices.UtilityService.CurrencyRound(CDbl(Math.Round(drTrn.OrderQty * CDec(drTrn.OrderPrice), 2, MidpointRounding.AwayFromZero)), drTrn.SettCurrency))
                                If drTrn.qTrnCode = "SP" Then
                                    drTrn.GrossProceed *= -1
                                End If
                                drTrn.NetProceed = 0
                                drTrn.TradeDate = v_dtTradeDate
                                drTrn.SettleDate = v_dtSettleDate
                                drTrn.ValueDate = v_dtTradeDate
                                drTrn.qManagerCode = v_DT.AsEnumerable(iRow)("qManagerCode").ToString()
                                drTrn.CrossTrade = 0
                                drTrn.CDOrder = 0
                                ' The special brokerage rate is stored only for married deals and
                                ' is zero otherwise.
                                If v_bMarriedDeal Then
                                    drTrn.MarriedDeal = "YES"
                                    drTrn.MarriedBroRate = v_dSpecialRate
                                Else
                                    drTrn.MarriedDeal = "NO"
                                    drTrn.MarriedBroRate = 0
                                End If
                                drTrn.qCPCode = strBroker
                                drTrn.ExchgRateSF = CDbl(v_DT.AsEnumerable(iRow)("ERate").ToString())
                                drTrn.BrokerageFee = 0
                                drTrn.ClearingFee = 0
                                drTrn.StampDuty = 0
                                drTrn.OtherFee = 0
                                drTrn.VAT = 0
                                drTrn.VATF = 0
                                drTrn.SalesTax = 0
                                drTrn.TransactionLevy = 0
                                drTrn.GSTRevCharge = 0
                                ' The custodian is looked up from the fund master using the fund
                                ' code.
                                drTrn.CustodianCode = FendarenServices.UtilityService.GetDesc("qCpCode", "aaAAAFundSdf", "qFundCode", drTrn.qFundCode.ToString(), "")
                                ' Upload status: an empty breach type always gives "A". A flagged
                                ' row gives "OB" when its own broker quantity exceeds RuleMax, or
                                ' "XX" when it is flagged only by the group or total check. An
                                ' unflagged row gives "A".
                                If v_strBreachType = "" Then
                                    drTrn.Uploaded = "A"
                                ElseIf bBreach Then
                                    If CDbl(v_DT.AsEnumerable(iRow)(strBrokerCol)) > CDbl(v_DT.AsEnumerable(iRow)("RuleMax")) Then
                                        drTrn.Uploaded = "OB"
                                    Else
                                        drTrn.Uploaded = "XX"
                                    End If
                                Else
                                    drTrn.Uploaded = "A"
                                End If
                                drTrn.OmgeoFlag = "MF"
                                drTrn.Inactive = 0
                                drTrn.ErrDesc = ""
                                drTrn.Remark = v_DT.AsEnumerable(iRow)("Remark").ToString()
                                drTrn.VWAP = ""
                                ' "XX" rows start with the GROUP_BREACH placeholder. If their fund
                                ' also has an "OB" row, the fund pass below overwrites it with the
                                ' real breach ID.
                                If drTrn.Uploaded = "XX" Then
                                    drTrn.qOrderBreachID = "GROUP_BREACH"
                                Else
                                    drTrn.qOrderBreachID = "N/A"
                                End If
                                drTrn.qAlloBreachID = "N/A"
                                drTrn.FXCurrency = drTrn.SettCurrency
                                drTrn.FXRate = 1
                                drTrn.FXNetProceed = 0
                                ' Approval date and approver are filled with fixed "not approved"
                                ' values until the order is approved.
                                drTrn.ApprovedDate = CDate("01-Jan-1900")
                                drTrn.ApprovedBy = "N/A"
                                drTrn.GTC = 0
                                drTrn.OrderChannel = "Manual"
                                drTrn.DealerKeyInDate = Now
                                drTrn.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                drTrn.KeyInDate = Now
                                drTrn.KeyInBy = SecurityManager.CurrentUser.U_ID
                                ' Rows stay in memory until the transaction scope below, so a
                                ' failure while building them saves nothing.
                                dtPositionTrn.Rows.Add(drTrn)
                            End If
                        Next
                    Next
                    ' dtFund collects each fund that has at least one "OB" order. A row is added
                    ' only when CheckTable returns False for that fund code.
                    Dim dtFund As New DataTable
                    Dim dcFund As New DataColumn("FundCode", GetType(String))
                    dtFund.Columns.Add(dcFund)
                    Dim drOverBreach() As DataRow = dtPositionTrn.Select(" ( Uploaded = 'OB' ) ")
                    If drOverBreach.Length > 0 Then
                        For iRow As Integer = 0 To drOverBreach.Length - 1
                            If Not CheckTable(dtFund, drOverBreach(iRow)("qFundCode").ToString()) Then
                                Dim drFund As DataRow = dtFund.NewRow()
                                drFund("FundCode") = drOverBreach(iRow)("qFundCode").ToString()
                                dtFund.Rows.Add(drFund)
                            End If
                        Next
                    End If
                    ' Each listed fund gets one pending ("P") order-breach approval record with a
                    ' new BRT breach ID.
                    If dtFund.Rows.Count > 0 Then
                        For iFund As Integer = 0 To dtFund.Rows.Count - 1
                            Dim strBreachID As String = FendarenServices.UtilityService.GetFendarenRunNo("BRT")
                            Dim drBreachApr As _FoAAABreachAprTrnRow = dtBreachApr.New_FoAAABreachAprTrnRow()
                            ' Trade date, stock and price come from the first order row. The
                            ' exchange rate is then taken from the fund's own rows below. The row
                            ' exists because a fund is only listed if it has an "OB" order.
                            drBreachApr.TradeDate = dtPositionTrn(0).TradeDate
                            drBreachApr.qBreachID = strBreachID
                            drBreachApr.qFundCode = dtFund.AsEnumerable(iFund)("FundCode").ToString()
                            drBreachApr.qStockCode = dtPositionTrn(0).qStockCode
                            drBreachApr.qProductType = "EQT"
                            drBreachApr.BreachType = "ORD"
                            drBreachApr.Price = dtPositionTrn(0).OrderPrice
                            drBreachApr.ExchangeRate = dtPositionTrn(0).ExchgRateSF
                            drBreachApr.FaceValue = 0
                            drBreachApr.ApprovalFlag = "P"
                            drBreachApr.Remarks = "N/A"
                            drBreachApr.ApprovedTime = CDate("01-Jan-3000")
                            drBreachApr.ApprovedBy = "N/A"
                            drBreachApr.KeyInDate = Now
                            drBreachApr.KeyInBy = SecurityManager.CurrentUser.U_ID
                            Dim dQty As Double = 0
                            Dim dtLimit As DataTable
                            Dim strBuySell As String
                            ' Every non-"A" order of the fund, whether "OB" or "XX", is tied to
                            ' the breach ID and added to FaceValue. For example, orders of 400 and
                            ' 250 give 650. The exchange rate ends as that of the fund's last
                            ' matching row.
                            For iTrn As Integer = 0 To dtPositionTrn.Rows.Count - 1
                                If dtPositionTrn(iTrn).qFundCode.ToString() = dtFund.AsEnumerable(iFund)("FundCode").ToString() And dtPositionTrn(iTrn).Uploaded <> "A" Then
                                    dtPositionTrn(iTrn).qOrderBreachID = strBreachID
                                    dQty += CDbl(dtPositionTrn(iTrn).OrderQty)
                                    drBreachApr.ExchangeRate = dtPositionTrn(iTrn).ExchgRateSF
                                End If
                            Next
                            drBreachApr.FaceValue = CDec(dQty)
                            dtBreachApr.Rows.Add(drBreachApr)
                            strBuySell = ""
                            If v_strTranMode.ToUpper() = "BUY" Then
                                strBuySell = "B"
                            Else
                                strBuySell = "S"
                            End If
                            ' The limit check runs on the whole grid with order mode "O". Only
                            ' result rows whose Code equals the current fund become breach
                            ' details, with RuleMax and OrderAmount rounded to two places.
                            dtLimit = FendarenServices.RadarStockService.GetLimitBreachesMultiFund(v_DT, v_strStockCode, strBuySell, v_dTranPrice, "O")
                            If dtLimit.Rows.Count > 0 Then
                                For iLimit As Integer = 0 To dtLimit.Rows.Count - 1
                                    If dtLimit.AsEnumerable(iLimit)("Code").ToString() = dtFund.AsEnumerable(iFund)("FundCode").ToString() Then
                                        Dim drBreachDetail As _FoAAABreachDetailTrnRow = dtBreachDetail.New_FoAAABreachDetailTrnRow()
                                        drBreachDetail.qBreachID = strBreachID
                                        drBreachDetail.LimitType = dtLimit.AsEnumerable(iLimit)("LimitType").ToString()
                                        drBreachDetail.Attribute = dtLimit.AsEnumerable(iLimit)("Attribute").ToString()
                                        drBreachDetail.qFundCode = dtLimit.AsEnumerable(iLimit)("Code").ToString()
                                        drBreachDetail.qStockCode = v_strStockCode
                                        drBreachDetail.RuleMax = Math.Round(CDbl(dtLimit.AsEnumerable(iLimit)("RuleMax")), 2, MidpointRounding.AwayFromZero)
                                        drBreachDetail.OrderUsed = Math.Round(CDbl(dtLimit.AsEnumerable(iLimit)("OrderAmount")), 2, MidpointRounding.AwayFromZero)
                                        drBreachDetail.KeyInDate = Now
                                        drBreachDetail.KeyInBy = SecurityManager.CurrentUser.U_ID
                                        dtBreachDetail.Rows.Add(drBreachDetail)
                                    End If
                                Next
                            End If
                        Next
                    End If
                    ' The three saves run inside one ambient transaction, so if any update throws
                    ' before Complete, none of them commit and no notification is sent.
                    Using scope As New TransactionScope()
                        If dtPositionTrn.Rows.Count > 0 Then
                            FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dtPositionTrn)
                        End If
                        If dtBreachApr.Rows.Count > 0 Then
                            FendarenServices.LimitEngineService.UpdateBreachAprTrn(dtBreachApr)
                        End If
                        If dtBreachDetail.Rows.Count > 0 Then
                            FendarenServices.LimitEngineService.UpdateBreachDetailTrn(dtBreachDetail)
                        End If
                        scope.Complete()
                    End Using
                    ' Notifications are sent only after the scope has completed and been disposed.
                    ' Because they run outside the transaction, a notification failure cannot roll
                    ' back the saved orders, but it does skip setting bSaved.
                    For iBreach As Integer = 0 To dtBreachApr.Rows.Count - 1
                        ModClientUtility.SendBreachRequestNotification(dtBreachApr(iBreach).qBreachID, "EQUITY", dtBreachApr(iBreach).qFundCode, dtBreachApr(iBreach).qStockCode)
                    Next
                    bSaved = True
                End If
            Else
                bSaved = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        Return bSaved
    End Function

    ''' <summary>
    ''' Returns the quantity column name for the first broker flagged valid in the first row of
    ''' DTValidBroker. Columns 1 to 6 are checked in order and column 0 is skipped.
    ''' </summary>
    Private Function GetFirstValidBroker() As String
        Dim strBroker As String = Nothing
        Dim strCol As String = ""
        Try
            For iCol As Integer = 1 To 6
                ' The first row must exist, and each checked cell must convert to Boolean, or the
                ' exception policy takes over.
                If CBool(DTValidBroker.AsEnumerable(0)(iCol)) Then
                    strCol = iCol.ToString()
                    Exit For
                End If
            Next
            ' When no column is flagged, the method falls back to "Broker1". For example, if only
            ' column 3 is True, it returns "Broker3".
            If strCol.Length = 0 Then
                strBroker = "Broker1"
            Else
                strBroker = "Broker" & strCol
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        Return strBroker
    End Function

    ''' <summary>
    ''' Recalculates each grid row's gross proceeds in "By Strategy" mode only. It sums the five
    ''' broker quantities, multiplies by the entered price, and applies the currency's rounding. For
    ''' example, 100+200+0+0+0 at 4.5 gives 1350.
    ''' </summary>
    Private Sub CalGrossProceed()
        Try
            If CmbTradingMode.Text = "By Strategy" Then
                Dim dQty, dGrossProceed As Double
                For iRow As Integer = 0 To DT.Rows.Count - 1
                    dQty = CDbl(DT.AsEnumerable(iRow)("Broker1")) + CDbl(DT.AsEnumerable(iRow)("Broker2")) + CDbl(DT.AsEnumerable(iRow)("Broker3")) + CDbl(DT.AsEnumerable(iRow)("Broker4")) + CDbl(DT.AsEnumerable(iRow)("Broker5"))
                    ' Unlike the saved orders, this value is not made negative for purchases. An
                    ' empty or non-numeric price makes CDbl throw, which the exception policy then
                    ' handles.
                    dGrossProceed = FendarenServices.UtilityService.CurrencyRound(dQty * CDbl(TxtPrice.Text), TxtCurrency.Text)
                    DT.AsEnumerable(iRow)("GrossProceed") = dGrossProceed
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the strategy-mode button and columns together. The print button can be shown
    ''' only when m_bPrintDealingInstruction is set. The return value is always Nothing.
    ''' </summary>
    Private Function StrategyModeHideShow(v_bHideShow As Boolean) As Object
        Try
            BtnBreachLimit.Visible = v_bHideShow
            If m_bPrintDealingInstruction Then
                BtnPrintDealingInstruction.Visible = v_bHideShow
            Else
                BtnPrintDealingInstruction.Visible = False
            End If
            GvColManager.Visible = v_bHideShow
            GvColFundValue.Visible = v_bHideShow
            GvColCurrentPerc.Visible = v_bHideShow
            GvColTargetPerc.Visible = v_bHideShow
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        Return Nothing
    End Function
End Class
