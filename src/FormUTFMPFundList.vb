' Shows the funds of one model portfolio in a grid and generates rebalancing orders from it. A
' caller must pass the model code and name to preSet before showing the form, because Load uses
' them for the label and the grid query. Double-clicking a row opens the single-fund rebalance
' dialog and reloads the grid when it closes. The Rebalance All button goes through every loaded
' fund and compares each holding's model percentage with its NAV percentage. Where the gap is wide
' enough, it saves one position transaction per holding through the UTF service, with reductions
' first and additions after, and then reports how many orders it made.
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports DevExpress.XtraEditors

Public Class FormUTFMPFundList

    Private m_sModel As String = ""
    Private m_sModelName As String = ""
    ''' <summary>
    ''' A fixed far-future date, written to GroupDate on every order this form generates.
    ''' </summary>
    Public g_dtDefaultDate As Date = ClassCommonLib.ConvertStrToDate("01-Jan-3000 00:00:00")

    ''' <summary>
    ''' Only stores the model code and name. Call it before the form loads, or the label and the
    ''' FillGrid query use empty strings.
    ''' </summary>
    Public Sub preSet(ByVal v_sModel As String, ByVal v_sModelName As String)
        Try
            m_sModel = v_sModel
            m_sModelName = v_sModelName
        Catch ex As Exception
            ' As in every handler here, the exception goes to the presentation policy first, and
            ' it is rethrown only when the policy returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormUTFMPFundList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds the model caption and reloads the grid. The Rebalance All handler calls it again
    ''' after generating orders, so the grid is re-queried.
    ''' </summary>
    Private Sub Initial()
        Try
            LblMP.Text = "Model: " & m_sModel & " - " & m_sModelName

            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Queries the fund list for the current model and binds it to the grid. Rebalance All later
    ''' reads this same table back from DataSource, so the grid must be filled before that button is
    ''' used.
    ''' </summary>
    Private Sub FillGrid()
        Try
            Dim dt As New RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundListDataTable
            dt = FendarenServices.RadarPortFolioService.GetModelPortfolioFundList(m_sModel)

            ' Clearing DataSource first makes the grid drop the old binding before the freshly
            ' fetched table is attached.
            GridMPFundList.DataSource = Nothing
            GridMPFundList.DataSource = dt

            ' Column widths are re-fitted after each bind, so they follow the new data.
            GvMPFundList.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the single-fund rebalance dialog for the focused row, passing that fund plus the
    ''' current model, and reloads the grid after the modal dialog closes.
    ''' </summary>
    Private Sub GvMPFundList_DoubleClick(sender As Object, e As EventArgs) Handles GvMPFundList.DoubleClick
        Try
            Dim v_sFundCode As String = ""
            Dim v_sFundName As String = ""

            ' Code and name come from the first two grid columns by position. The returned table's
            ' column order must therefore keep the fund code first and the fund name second.
            v_sFundCode = GvMPFundList.GetRowCellDisplayText(GvMPFundList.FocusedRowHandle, GvMPFundList.Columns(0).FieldName)
            v_sFundName = GvMPFundList.GetRowCellDisplayText(GvMPFundList.FocusedRowHandle, GvMPFundList.Columns(1).FieldName)

            Dim objForm As New FormUTFMPRebalance
            objForm.preSet(v_sFundCode, v_sFundName, m_sModel, m_sModelName)
            objForm.ShowDialog()

            ' Re-queries after the dialog, so changes made there show up in the list.
            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, walks every fund row in the bound table and fetches its holding details.
    ''' It writes a sell-side order ("US") for each holding above its model weight and a buy-side
    ''' order ("UP") for each holding below it. Holdings whose gap does not exceed the company
    ''' movement threshold are skipped.
    ''' </summary>
    Private Sub BtnRebalanceAll_Click(sender As Object, e As EventArgs) Handles BtnRebalanceAll.Click
        Try
            If XtraMessageBox.Show("Confirm to Rebalance this Model?", "Rebalance", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim dt As New RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundListDataTable
                ' Reuses the table already bound by FillGrid instead of querying again, so the
                ' rows processed are the ones on screen.
                dt = GridMPFundList.DataSource

                Dim v_iModelCount As Integer = 0
                Dim v_iGeneratedCount As Integer = 0

                ' With an empty grid, no order is generated and the "No Rebalancing" message is
                ' shown.
                If dt.Rows.Count > 0 Then
                    For Each dr As RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundListRow In dt.Rows

                        ' The minimum movement is read from company settings on every fund
                        ' iteration and is compared in the same percentage units as ModelPct and
                        ' NavPct.
                        Dim v_dblMinMovementPct As Double = FendarenServices.UtilityService.GetCompanySetting("MPMinMovementPct")
                        Dim dtDetail As New RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsDataTable
                        dtDetail = FendarenServices.RadarPortFolioService.GetModelPortfolioFundDetail(dr.qFundCode)

                        ' A fund with no detail rows produces no orders but is still counted in
                        ' v_iModelCount.
                        If dtDetail.Rows.Count > 0 Then

                            'Reduce Stock
                            For Each drDetail As RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsRow In dtDetail.Rows
                                ' Strict comparison: a gap exactly equal to the threshold does
                                ' nothing. For example, with ModelPct 10, NavPct 12 and a
                                ' threshold of 0.5, |10 - 12| = 2 > 0.5, and 10 - 12 ≤ 0, so this
                                ' loop creates a reduction.
                                If Math.Abs(drDetail.ModelPct - drDetail.NavPct) > v_dblMinMovementPct Then
                                    If drDetail.ModelPct - drDetail.NavPct <= 0 Then

                                        Dim dtT As New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
                                        ' Trade and value date is the business date taken from the
                                        ' close cycle of this fund and stock pair, with an offset
                                        ' of 0.
                                        Dim v_dtTradeDate As Date = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(dr.qFundCode, drDetail.qStockCode), 0)
                                        Dim v_sAgentCode As String = FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", dr.qFundCode, "")
                                        ' Units to sell are the holding scaled by the excess share
                                        ' of the current weight. For example, Holding 1000, NavPct
                                        ' 12 and ModelPct 10 give 1000 × (12 - 10) / 12 = 166.67
                                        ' units.
                                        Dim v_dblUnit As Double = Convert.ToDouble(drDetail.Holding) * ((drDetail.NavPct - drDetail.ModelPct) / drDetail.NavPct)
                                        Dim v_dblExchgRateSF As Double
                                        Dim v_iFXSource As Integer = 0
                                        Dim v_sPair As String = ""
                                        Dim v_sFra As String = ""
                                        v_iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dr.qFundCode, "")
                                        ' The rate converts between the fund currency and the
                                        ' stock currency on the trade date. The FX source is read
                                        ' from the fund's own setting.
                                        v_dblExchgRateSF = FendarenServices.UtilityService.GetExchangeRate(v_dtTradeDate, FendarenServices.UtilityService.GetFundCurrency(dr.qFundCode), FendarenServices.UtilityService.GetStockCurrency(drDetail.qStockCode), 1, "F", 3, v_sPair, v_sFra, v_iFXSource)

                                        Dim drT As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow = dtT.NewFoUTFPositionTrnRow
                                        ' Each order gets its own run number from the "UTF"
                                        ' sequence, so every generated transaction has a distinct
                                        ' ID.
                                        drT.qUTFTrnID = FendarenServices.UtilityService.GetFendarenRunNo("UTF")
                                        drT.qUTFOrderID = ""
                                        drT.qTrnCode = "US"
                                        drT.qFundCode = dr.qFundCode
                                        drT.qStockCode = drDetail.qStockCode
                                        drT.qAgentCode = v_sAgentCode
                                        drT.qCampaignCode = "N/A"
                                        drT.qChargeCode = "N/A"
                                        drT.TradeDate = v_dtTradeDate
                                        drT.ValueDate = v_dtTradeDate
                                        ' Expected and actual settlement dates come from the same
                                        ' call, which differs only in the last argument (0 versus
                                        ' 1).
                                        drT.ExpSettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(dr.qFundCode, v_sAgentCode, "US", v_dtTradeDate, 0)
                                        drT.SettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(dr.qFundCode, v_sAgentCode, "US", v_dtTradeDate, 1)
                                        drT.SettleMethod = "N/A"
                                        drT.qBankAccNo = "DF"
                                        ' Counterparty code is looked up through GetDesc keyed on
                                        ' the stock code.
                                        drT.qCPCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", drDetail.qStockCode, "")
                                        drT.ReconKey = "N/A"
                                        drT.OrderCurr = FendarenServices.UtilityService.GetStockCurrency(drDetail.qStockCode)
                                        ' Reductions are stored as negative units, so the 166.67
                                        ' units from the example become -166.67 here and in
                                        ' TranUnit.
                                        drT.OrderUnit = (v_dblUnit * (-1))
                                        ' Proceeds are units × price × exchange rate, rounded to
                                        ' cents, and kept positive. For example, 166.67 units at
                                        ' price 2.00 with rate 1 give 333.34.
                                        drT.OrderProceed = Math.Round(v_dblUnit * drDetail.Price * v_dblExchgRateSF, 2)
                                        drT.OrderExRate = v_dblExchgRateSF
                                        drT.TranPrice = 0
                                        drT.TranUnit = (v_dblUnit * (-1))
                                        drT.GrossProceed = 0
                                        drT.TranCost = 0
                                        drT.NetProceed = 0
                                        drT.NetInvAmt = 0
                                        drT.UpfrontRate = 0
                                        drT.UpfrontCharge = 0
                                        drT.CpgUpFrAmt = 0
                                        drT.UpfrontRebate = 0
                                        drT.BankCharges = 0
                                        drT.GSTAmount = 0
                                        drT.BaseCommRate = 0
                                        drT.BaseCommAmt = 0
                                        drT.CpgCommAmt = 0
                                        drT.CommAdj = 0
                                        drT.SwitchFee = 0
                                        drT.TransferFee = 0
                                        drT.ExchgRateSF = v_dblExchgRateSF
                                        drT.FCNetProceed = 0
                                        drT.ThirdPartyRefId = ""
                                        drT.EPFTransactionCode = ""
                                        drT.ReleaseControl = ""
                                        drT.FullRedemption = False
                                        drT.Remarks = ""
                                        drT.Uploaded = "A"
                                        drT.ErrDesc = ""
                                        drT.qBreachID = ""
                                        drT.qApprovalID = ""
                                        drT.ApprovedDate = "1-Jan-3000"
                                        drT.qUTFGroupID = "N/A"
                                        drT.qOrderBreachID = ""
                                        drT.ExcludeCost = False
                                        drT.SettleGroup = ""
                                        drT.PRSContributeType = 0
                                        drT.SwitchType = 0
                                        drT.SwithcInPerc = 0
                                        drT.RptSendStatus = "N"
                                        ' Both key-in timestamps use the service's current time,
                                        ' and both key-in users are the logged-in user.
                                        drT.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                        drT.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                        drT.CancelDate = "1-Jan-3000"
                                        drT.CancelBy = "N/A"
                                        drT.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                        drT.KeyInBy = SecurityManager.CurrentUser.U_ID
                                        drT.qGroupEmailID = "N/A"
                                        drT.GroupDate = g_dtDefaultDate
                                        drT.GroupBy = "N/A"
                                        drT.Mode = "OFFLINE"
                                        dtT.Rows.Add(drT)

                                        v_iGeneratedCount += 1

                                        ' Each order is saved in its own one-row table as soon as
                                        ' it is built. If an exception occurs later in the loops,
                                        ' the orders already sent stay saved, and the summary
                                        ' message and grid refresh are skipped.
                                        FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dtT)
                                    End If
                                End If
                            Next

                            'Add Stock
                            For Each drDetail As RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsRow In dtDetail.Rows
                                ' The second pass over the same details handles holdings below
                                ' their model weight. It runs only after all reductions for this
                                ' fund are saved.
                                If Math.Abs(drDetail.ModelPct - drDetail.NavPct) > v_dblMinMovementPct Then
                                    If drDetail.ModelPct - drDetail.NavPct > 0 Then

                                        Dim dtT As New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
                                        Dim v_dtTradeDate As Date = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(dr.qFundCode, drDetail.qStockCode), 0)
                                        Dim v_sAgentCode As String = FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", dr.qFundCode, "")

                                        ' Apply Math.Floor to round the amount down
                                        Dim v_dblUnit As Double = Math.Floor(((Math.Round(Convert.ToDouble(drDetail.NAV) * (drDetail.ModelPct / 100), 2) - Math.Round(Convert.ToDouble(drDetail.NAV) * (drDetail.NavPct / 100), 2))) * 100) / 100

                                        Dim v_dblExchgRateSF As Double
                                        Dim v_iFXSource As Integer = 0
                                        Dim v_sPair As String = ""
                                        Dim v_sFra As String = ""
                                        v_iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dr.qFundCode, "")
                                        v_dblExchgRateSF = FendarenServices.UtilityService.GetExchangeRate(v_dtTradeDate, FendarenServices.UtilityService.GetFundCurrency(dr.qFundCode), FendarenServices.UtilityService.GetStockCurrency(drDetail.qStockCode), 1, "F", 3, v_sFra, v_sPair, v_iFXSource)

                                        Dim drT As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow = dtT.NewFoUTFPositionTrnRow
                                        drT.qUTFTrnID = FendarenServices.UtilityService.GetFendarenRunNo("UTF")
                                        drT.qUTFOrderID = ""
                                        drT.qTrnCode = "UP"
                                        drT.qFundCode = dr.qFundCode
                                        drT.qStockCode = drDetail.qStockCode
                                        drT.qAgentCode = v_sAgentCode
                                        drT.qCampaignCode = "N/A"
                                        drT.qChargeCode = "N/A"
                                        drT.TradeDate = v_dtTradeDate
                                        drT.ValueDate = v_dtTradeDate
                                        drT.ExpSettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(dr.qFundCode, v_sAgentCode, "UP", v_dtTradeDate, 0)
                                        drT.SettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(dr.qFundCode, v_sAgentCode, "UP", v_dtTradeDate, 1)
                                        drT.SettleMethod = "N/A"
                                        drT.qBankAccNo = "DF"
                                        drT.qCPCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", drDetail.qStockCode, "")
                                        drT.ReconKey = "N/A"
                                        drT.OrderCurr = FendarenServices.UtilityService.GetStockCurrency(drDetail.qStockCode)
                                        ' Additions carry no unit count. The order is expressed
                                        ' only through its proceeds.
                                        drT.OrderUnit = 0
                                        ' OrderProceed, GrossProceed and NetProceed all hold the
                                        ' converted amount, rounded to cents and negated. For
                                        ' example, 30000.00 at rate 1 becomes -30000.00, the
                                        ' opposite sign to the positive proceeds on reductions.
                                        drT.OrderProceed = (Math.Round(v_dblUnit * v_dblExchgRateSF, 2) * (-1))
                                        drT.OrderExRate = v_dblExchgRateSF
                                        drT.TranPrice = 0
                                        drT.TranUnit = 0
                                        drT.GrossProceed = (Math.Round(v_dblUnit * v_dblExchgRateSF, 2) * (-1))
                                        drT.TranCost = 0
                                        drT.NetProceed = (Math.Round(v_dblUnit * v_dblExchgRateSF, 2) * (-1))
                                        drT.NetInvAmt = 0
                                        drT.UpfrontRate = 0
                                        drT.UpfrontCharge = 0
                                        drT.CpgUpFrAmt = 0
                                        drT.UpfrontRebate = 0
                                        drT.BankCharges = 0
                                        drT.GSTAmount = 0
                                        drT.BaseCommRate = 0
                                        drT.BaseCommAmt = 0
                                        drT.CpgCommAmt = 0
                                        drT.CommAdj = 0
                                        drT.SwitchFee = 0
                                        drT.TransferFee = 0
                                        drT.ExchgRateSF = v_dblExchgRateSF
                                        drT.FCNetProceed = 0
                                        drT.ThirdPartyRefId = ""
                                        drT.EPFTransactionCode = ""
                                        drT.ReleaseControl = ""
                                        drT.FullRedemption = False
                                        drT.Remarks = ""
                                        drT.Uploaded = "A"
                                        drT.ErrDesc = ""
                                        drT.qBreachID = ""
                                        drT.qApprovalID = ""
                                        drT.ApprovedDate = "1-Jan-3000"
                                        drT.qUTFGroupID = "N/A"
                                        drT.qOrderBreachID = ""
                                        drT.ExcludeCost = False
                                        drT.SettleGroup = ""
                                        drT.PRSContributeType = 0
                                        drT.SwitchType = 0
                                        drT.SwithcInPerc = 0
                                        drT.RptSendStatus = "N"
                                        drT.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                        drT.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                        drT.CancelDate = "1-Jan-3000"
                                        drT.CancelBy = "N/A"
                                        drT.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                        drT.KeyInBy = SecurityManager.CurrentUser.U_ID
                                        drT.qGroupEmailID = "N/A"
                                        drT.GroupDate = g_dtDefaultDate
                                        drT.GroupBy = "N/A"
                                        drT.Mode = "OFFLINE"
                                        dtT.Rows.Add(drT)

                                        v_iGeneratedCount += 1

                                        FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dtT)
                                    End If
                                End If
                            Next
                        End If

                        ' Counts every fund row visited, including funds that produced no orders.
                        ' This count feeds the "from N Portfolio" part of the message.
                        v_iModelCount += 1
                    Next
                End If

                ' The message branches only on the order count, so a model whose funds are all
                ' within the threshold reports that nothing was generated.
                If v_iGeneratedCount > 0 Then
                    XtraMessageBox.Show(v_iGeneratedCount & " Rebalancing Order(s) from " & v_iModelCount & " Portfolio is Generated.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    XtraMessageBox.Show("No Rebalancing Order(s) Generated.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

                ' Reloads the label and grid from the service after the run.
                Initial()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRebalance_Click(sender As Object, e As EventArgs)

    End Sub
End Class
