' Shows a fund's model-portfolio holdings in a grid and, after the user confirms, generates
' rebalancing transaction rows for each holding whose model weight differs from its current NAV
' weight by more than a company-wide threshold. preSet must run before the form loads, because
' Load calls Initial, which builds the labels and fills the grid from the stored fund code. The
' rebalance handler reads the rows back from the grid's data source. It first writes unit-based
' "US" rows for holdings above their model weight, then amount-based "UP" rows for holdings below
' it, saving each row through the service as it goes. It then reports how many rows it made and
' reloads the grid.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.CompilerServices
Imports DevExpress.XtraGauges.Win

Public Class FormUTFMPRebalance

    ''' <summary>
    ''' Context set only by preSet. The empty defaults mean that, without preSet, the labels show
    ''' blanks and FillGrid queries with an empty fund code.
    ''' </summary>
    Private m_sFundCode As String = ""
    Private m_sFundName As String = ""
    Private m_sModelCode As String = ""
    Private m_sModelName As String = ""

    ''' <summary>
    ''' A far-future placeholder date, used below as GroupDate on every generated row.
    ''' </summary>
    Public g_dtDefaultDate As Date = ClassCommonLib.ConvertStrToDate("01-Jan-3000 00:00:00")

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only stores the values and does not refresh anything. If it is called after the form has
    ''' loaded, the labels and grid stay stale until Initial runs again.
    ''' </summary>
    Public Sub preSet(ByVal v_sFundcode As String, ByVal v_sFundName As String, ByVal v_sModelCode As String, ByVal v_sModelName As String)
        m_sFundCode = v_sFundcode
        m_sFundName = v_sFundName
        m_sModelCode = v_sModelCode
        m_sModelName = v_sModelName
    End Sub

    ''' <summary>
    ''' Runs two passes over the same grid rows, the over-weight holdings first and then the
    ''' under-weight ones. iRebalancingOrder counts the rows saved in both passes for the final
    ''' message.
    ''' </summary>
    Private Sub BtnRebalance_Click(sender As Object, e As EventArgs) Handles BtnRebalance.Click
        Try
            If XtraMessageBox.Show("Confirm to Rebalance this Portfolio?", "Rebalance", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The threshold is compared directly against the difference of two percentage
                ' columns, so it must be in the same units. The test is strictly greater: with a
                ' threshold of 0.5, ModelPct 10 and NavPct 10.5, the difference of 0.5 is not
                ' large enough, and the holding is skipped.
                Dim dblMinMovementPct As Double = FendarenServices.UtilityService.GetCompanySetting("MPMinMovementPct")
                ' The new table is discarded at once. The grid's data source is cast to this typed
                ' table, so it must still be the table bound by FillGrid, or the assignment throws
                ' and control goes to the Catch.
                Dim dtbModelPortfolio As RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsDataTable = New RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsDataTable
                dtbModelPortfolio = GridHolding.DataSource
                Dim iRebalancingOrder As Integer = 0
                If dtbModelPortfolio.Rows.Count > 0 Then
                    For Each drwHoldingPF As RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsRow In dtbModelPortfolio.Rows
                        If Math.Abs(drwHoldingPF.ModelPct - drwHoldingPF.NavPct) > dblMinMovementPct Then
                            ' Combined with the threshold test, this pass takes holdings whose NAV
                            ' weight exceeds their model weight.
                            If Not drwHoldingPF.ModelPct - drwHoldingPF.NavPct > 0 Then

                                Dim dtbUTFPosition As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable = New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
                                ' The value date is the business date for the close cycle of this
                                ' fund and stock, at offset 0. It feeds the trade, value and both
                                ' settlement dates below.
                                Dim dtValueDate As Date = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(m_sFundCode, drwHoldingPF.qStockCode), 0)
                                Dim sAgentCode As String = FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", m_sFundCode, "")
                                ' The units to reduce are in proportion to the over-weight share
                                ' of the current NAV weight. For example, with Holding 1000,
                                ' NavPct 12 and ModelPct 9, this gives 1000 * (3 / 12) = 250
                                ' units.
                                Dim dblUnit As Double = CType(drwHoldingPF.Holding, Double) * ((drwHoldingPF.NavPct - drwHoldingPF.ModelPct) / drwHoldingPF.NavPct)
                                Dim dblExchRate As Double
                                Dim iDecimal As Integer = 0
                                ' The fund's FXSource setting is converted implicitly to an
                                ' Integer and passed as the last argument of GetExchangeRate.
                                iDecimal = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", m_sFundCode, "")
                                ' Gets the rate between the fund currency and the stock currency
                                ' on the value date. The same rate is stored as OrderExRate and
                                ' used to convert proceeds.
                                dblExchRate = FendarenServices.UtilityService.GetExchangeRate(dtValueDate, FendarenServices.UtilityService.GetFundCurrency(m_sFundCode), FendarenServices.UtilityService.GetStockCurrency(drwHoldingPF.qStockCode), 1, "F", 3, "", "", iDecimal)

                                ' Each generated row goes into its own new table, so every
                                ' UpdateFoUTFPositionTrn call below sends exactly one row.
                                Dim drwUTFPosition As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow = dtbUTFPosition.NewFoUTFPositionTrnRow
                                ' Every row takes a fresh running number from the "UTF" sequence,
                                ' so a two-row rebalance consumes two numbers.
                                drwUTFPosition.qUTFTrnID = FendarenServices.UtilityService.GetFendarenRunNo("UTF")
                                drwUTFPosition.qUTFOrderID = ""
                                drwUTFPosition.qTrnCode = "US"
                                drwUTFPosition.qFundCode = m_sFundCode
                                drwUTFPosition.qStockCode = drwHoldingPF.qStockCode
                                drwUTFPosition.qAgentCode = sAgentCode
                                drwUTFPosition.qCampaignCode = "N/A"
                                drwUTFPosition.qChargeCode = "N/A"
                                drwUTFPosition.TradeDate = dtValueDate
                                drwUTFPosition.ValueDate = dtValueDate
                                ' Expected and actual settlement dates come from the same call for
                                ' "US" and differ only in the final argument, 0 versus 1.
                                drwUTFPosition.ExpSettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(m_sFundCode, sAgentCode, "US", dtValueDate, 0)
                                drwUTFPosition.SettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(m_sFundCode, sAgentCode, "US", dtValueDate, 1)
                                drwUTFPosition.SettleMethod = "N/A"
                                drwUTFPosition.qBankAccNo = "DF"
                                drwUTFPosition.qCPCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", drwHoldingPF.qStockCode, "")
                                drwUTFPosition.ReconKey = "N/A"
                                drwUTFPosition.OrderCurr = FendarenServices.UtilityService.GetStockCurrency(drwHoldingPF.qStockCode)
                                ' Units are stored negative on this row type. The 250 units in the
                                ' example become -250, and TranUnit below uses the same value.
                                drwUTFPosition.OrderUnit = CType(dblUnit * -1, Decimal)
                                ' The proceeds stay positive: units times price times the exchange
                                ' rate, rounded to 2 decimals. For example, 250 * 1.20 * 1.0 gives
                                ' 300.00.
                                drwUTFPosition.OrderProceed = CType(Math.Round(dblUnit * drwHoldingPF.Price * dblExchRate, 2), Decimal)
                                drwUTFPosition.OrderExRate = dblExchRate
                                drwUTFPosition.TranPrice = 0.0R
                                drwUTFPosition.TranUnit = CType(dblUnit * -1, Decimal)
                                drwUTFPosition.GrossProceed = Nothing
                                drwUTFPosition.TranCost = Nothing
                                drwUTFPosition.NetProceed = Nothing
                                drwUTFPosition.NetInvAmt = Nothing
                                drwUTFPosition.UpfrontRate = 0.0R
                                drwUTFPosition.UpfrontCharge = Nothing
                                drwUTFPosition.CpgUpFrAmt = 0.0R
                                drwUTFPosition.UpfrontRebate = 0.0R
                                drwUTFPosition.BankCharges = Nothing
                                drwUTFPosition.GSTAmount = Nothing
                                drwUTFPosition.BaseCommRate = 0.0R
                                drwUTFPosition.BaseCommAmt = Nothing
                                drwUTFPosition.CpgCommAmt = Nothing
                                drwUTFPosition.CommAdj = 0
                                drwUTFPosition.SwitchFee = 0
                                drwUTFPosition.TransferFee = 0
                                drwUTFPosition.ExchgRateSF = 1.0R
                                drwUTFPosition.FCNetProceed = Nothing
                                drwUTFPosition.ThirdPartyRefId = ""
                                drwUTFPosition.EPFTransactionCode = ""
                                drwUTFPosition.ReleaseControl = ""
                                drwUTFPosition.FullRedemption = False
                                drwUTFPosition.Remarks = ""
                                drwUTFPosition.Uploaded = "A"
                                drwUTFPosition.ErrDesc = ""
                                drwUTFPosition.qBreachID = ""
                                drwUTFPosition.qApprovalID = ""
                                ' The far-future placeholder date is written as a string and
                                ' converted to the date column on assignment. CancelDate below
                                ' uses the same value.
                                drwUTFPosition.ApprovedDate = "1-Jan-3000"
                                drwUTFPosition.qUTFGroupID = "N/A"
                                drwUTFPosition.qOrderBreachID = ""
                                drwUTFPosition.ExcludeCost = False
                                drwUTFPosition.SettleGroup = ""
                                drwUTFPosition.PRSContributeType = 0
                                drwUTFPosition.SwitchType = 0
                                drwUTFPosition.SwithcInPerc = 0.0R
                                drwUTFPosition.RptSendStatus = "N"
                                ' Key-in timestamps come from the service's clock, not the local
                                ' machine's, and both user fields record the current logged-in
                                ' user.
                                drwUTFPosition.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                drwUTFPosition.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                drwUTFPosition.CancelDate = "1-Jan-3000"
                                drwUTFPosition.CancelBy = "N/A"
                                drwUTFPosition.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                drwUTFPosition.KeyInBy = SecurityManager.CurrentUser.U_ID
                                drwUTFPosition.qGroupEmailID = "N/A"
                                drwUTFPosition.GroupDate = g_dtDefaultDate
                                drwUTFPosition.GroupBy = "N/A"
                                drwUTFPosition.Mode = "OFFLINE"
                                dtbUTFPosition.Rows.Add(drwUTFPosition)
                                iRebalancingOrder += 1
                                ' The row is saved as soon as it is built. If a later call throws,
                                ' the rows saved earlier stay saved, and the count message and
                                ' grid reload are skipped.
                                FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dtbUTFPosition)

                            End If
                        End If
                    Next

                    ' Runs only after every over-weight row has been saved. It takes holdings
                    ' whose model weight exceeds their NAV weight by more than the threshold.
                    For Each drwHoldingPF As RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsRow In dtbModelPortfolio.Rows
                        If Math.Abs(drwHoldingPF.ModelPct - drwHoldingPF.NavPct) > dblMinMovementPct Then
                            If drwHoldingPF.ModelPct - drwHoldingPF.NavPct > 0 Then

                                Dim dtbUTFPosition As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable = New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
                                Dim dtValueDate As Date = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(m_sFundCode, drwHoldingPF.qStockCode), 0)
                                Dim sAgentCode As String = FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", m_sFundCode, "")
                                ' The amount to add is the model value minus the current value,
                                ' each rounded to cents, then truncated down to whole cents. For
                                ' example, with NAV 100000, ModelPct 12 and NavPct 10.5, this
                                ' gives 12000.00 - 10500.00 = 1500.00.
                                Dim dblMyaAmt As Double = Math.Floor((Math.Round(Convert.ToDouble(drwHoldingPF.NAV) * (drwHoldingPF.ModelPct / 100), 2) - Math.Round(Convert.ToDouble(drwHoldingPF.NAV) * (drwHoldingPF.NavPct / 100), 2)) * 100) / 100
                                Dim dblExchRate As Double
                                Dim iDecimal As Integer = 0
                                iDecimal = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", m_sFundCode, "")
                                dblExchRate = FendarenServices.UtilityService.GetExchangeRate(dtValueDate, FendarenServices.UtilityService.GetFundCurrency(m_sFundCode), FendarenServices.UtilityService.GetStockCurrency(drwHoldingPF.qStockCode), 1, "F", 3, "", "", iDecimal)

                                Dim drwUTFPosition As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow = dtbUTFPosition.NewFoUTFPositionTrnRow
                                drwUTFPosition.qUTFTrnID = FendarenServices.UtilityService.GetFendarenRunNo("UTF")
                                drwUTFPosition.qUTFOrderID = ""
                                drwUTFPosition.qTrnCode = "UP"
                                drwUTFPosition.qFundCode = m_sFundCode
                                drwUTFPosition.qStockCode = drwHoldingPF.qStockCode
                                drwUTFPosition.qAgentCode = sAgentCode
                                drwUTFPosition.qCampaignCode = "N/A"
                                drwUTFPosition.qChargeCode = "N/A"
                                drwUTFPosition.TradeDate = dtValueDate
                                drwUTFPosition.ValueDate = dtValueDate
                                drwUTFPosition.ExpSettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(m_sFundCode, sAgentCode, "UP", dtValueDate, 0)
                                drwUTFPosition.SettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(m_sFundCode, sAgentCode, "UP", dtValueDate, 1)
                                drwUTFPosition.SettleMethod = "N/A"
                                drwUTFPosition.qBankAccNo = "DF"
                                drwUTFPosition.qCPCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", drwHoldingPF.qStockCode, "")
                                drwUTFPosition.ReconKey = "N/A"
                                drwUTFPosition.OrderCurr = FendarenServices.UtilityService.GetStockCurrency(drwHoldingPF.qStockCode)
                                ' These rows are driven by amount, not units. Assigning Nothing
                                ' sets the typed unit columns to their default value.
                                drwUTFPosition.OrderUnit = Nothing
                                ' The amount in stock currency is rounded to 2 decimals and then
                                ' reduced by 1. For example, 1500.00 at a rate of 1.0 gives
                                ' 1499.00. The same figure is also written to GrossProceed and
                                ' NetProceed.
                                drwUTFPosition.OrderProceed = CType(Math.Round(CType(dblMyaAmt * dblExchRate, Double), 2) - 1, Decimal)
                                drwUTFPosition.OrderExRate = dblExchRate
                                drwUTFPosition.TranPrice = 0.0R
                                drwUTFPosition.TranUnit = Nothing
                                drwUTFPosition.GrossProceed = CType(Math.Round(CType(dblMyaAmt * dblExchRate, Double), 2) - 1, Decimal)
                                drwUTFPosition.TranCost = Nothing
                                drwUTFPosition.NetProceed = CType(Math.Round(CType(dblMyaAmt * dblExchRate, Double), 2) - 1, Decimal)
                                drwUTFPosition.NetInvAmt = Nothing
                                drwUTFPosition.UpfrontRate = 0.0R
                                drwUTFPosition.UpfrontCharge = Nothing
                                drwUTFPosition.CpgUpFrAmt = 0.0R
                                drwUTFPosition.UpfrontRebate = 0.0R
                                drwUTFPosition.BankCharges = Nothing
                                drwUTFPosition.GSTAmount = Nothing
                                drwUTFPosition.BaseCommRate = 0.0R
                                drwUTFPosition.BaseCommAmt = Nothing
                                drwUTFPosition.CpgCommAmt = Nothing
                                drwUTFPosition.CommAdj = 0
                                drwUTFPosition.SwitchFee = 0
                                drwUTFPosition.TransferFee = 0
                                drwUTFPosition.ExchgRateSF = 1.0R
                                drwUTFPosition.FCNetProceed = Nothing
                                drwUTFPosition.ThirdPartyRefId = ""
                                drwUTFPosition.EPFTransactionCode = ""
                                drwUTFPosition.ReleaseControl = ""
                                drwUTFPosition.FullRedemption = False
                                drwUTFPosition.Remarks = ""
                                drwUTFPosition.Uploaded = "A"
                                drwUTFPosition.ErrDesc = ""
                                drwUTFPosition.qBreachID = ""
                                drwUTFPosition.qApprovalID = ""
                                drwUTFPosition.ApprovedDate = "1-Jan-3000"
                                drwUTFPosition.qUTFGroupID = "N/A"
                                drwUTFPosition.qOrderBreachID = ""
                                drwUTFPosition.ExcludeCost = False
                                drwUTFPosition.SettleGroup = ""
                                drwUTFPosition.PRSContributeType = 0
                                drwUTFPosition.SwitchType = 0
                                drwUTFPosition.SwithcInPerc = 0.0R
                                drwUTFPosition.RptSendStatus = "N"
                                drwUTFPosition.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                drwUTFPosition.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                drwUTFPosition.CancelDate = "1-Jan-3000"
                                drwUTFPosition.CancelBy = "N/A"
                                drwUTFPosition.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                drwUTFPosition.KeyInBy = SecurityManager.CurrentUser.U_ID
                                drwUTFPosition.qGroupEmailID = "N/A"
                                drwUTFPosition.GroupDate = g_dtDefaultDate
                                drwUTFPosition.GroupBy = "N/A"
                                drwUTFPosition.Mode = "OFFLINE"
                                dtbUTFPosition.Rows.Add(drwUTFPosition)
                                iRebalancingOrder += 1
                                ' This is saved row by row as in the first pass, so the count
                                ' reflects rows that were actually sent.
                                FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dtbUTFPosition)

                            End If
                        End If
                    Next

                End If

                ' The count covers both passes. When no holding passes the threshold, or the grid
                ' is empty, only the warning is shown.
                If iRebalancingOrder > 0 Then
                    XtraMessageBox.Show(CType(iRebalancingOrder, String) & " Rebalancing Order(s) Generated.", MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    XtraMessageBox.Show("No Rebalancing Order(s) Generated.", MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If


                ' Reloads the labels and grid from the service so that the form reflects data
                ' after the orders were saved. This runs only when the user confirmed.
                Initial()
            End If

        Catch ex As Exception
            ' The exception-handling policy decides whether the exception is rethrown. When it
            ' returns False, the error is absorbed, and the form stays open in whatever state it
            ' reached.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub


    ''' <summary>
    ''' Loading the form depends on preSet having already supplied the fund and model details.
    ''' </summary>
    Private Sub FormRSFundRebalancing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Initial()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Shared by Load and the rebalance handler. It builds the two header labels from the stored
    ''' fields and then refreshes the grid.
    ''' </summary>
    Private Sub Initial()
        Try
            LblFund.Text = "Fund: " & m_sFundCode & " - " & m_sFundName
            LblModel.Text = "Model:  " & m_sModelCode & " - " & m_sModelName
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the model-portfolio detail rows for the stored fund code only; the model code is
    ''' used just for the label. The rebalance handler later reads these rows back with the same
    ''' typed table cast.
    ''' </summary>
    Private Sub FillGrid()
        Try
            Dim dtbModelPortfolio As RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsDataTable = New RS_RadarPortFolio.DsProGenFo.ModelPortfolioFundDetailsDataTable
            dtbModelPortfolio = FendarenServices.RadarPortFolioService.GetModelPortfolioFundDetail(m_sFundCode)

            ' Clears the binding before attaching the freshly fetched table, so the grid rebinds
            ' to the new rows.
            GridHolding.DataSource = Nothing
            GridHolding.DataSource = dtbModelPortfolio
            ' Sizes the columns to fit the loaded content each time the grid is refilled.
            GvHolding.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
