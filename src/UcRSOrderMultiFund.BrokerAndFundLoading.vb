' Configures an order screen across several funds, where the CmbTradingMode text ("By Fund
' Manager", "By Fund Group" or "By Strategy") picks which list fills ChkCmbMng, which fund rows
' load into the grid and which type code ("F", "FG" or "S") is sent when fetching DTValidBroker.
' LoadTradingMode reshapes the screen and fills the selector, LoadSelection then loads funds and
' valid brokers for the checked items, and ValidateTranPrice checks the price against a per-stock
' limit before calling RefreshLimit and enabling the save actions. DT and DTValidBroker are shared
' fields: the grid binds to DT, RefreshLimit sends DT to the limit engine and replaces it with the
' result, and CheckValidBroker reads DTValidBroker. Every method passes exceptions to
' ExceptionPolicy with "PresentationPolicy" and rethrows only when the policy returns True.
Imports System
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports FendarenServiceRef
Imports ObreRo.MainMdl
Imports ObreRo.ModClientUtility

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Reloads DTValidBroker for the current mode and exchange; any mode text other than the three
    ''' known ones leaves DTValidBroker as it was.
    ''' </summary>
    Private Sub RefreshValidBroker()

        Try

            If CmbTradingMode.Text = "By Fund Manager" Then
                ' The selector's items were added already wrapped in single quotes, so its text
                ' goes to the service unchanged; String.Format("{0}") only returns that text.
                Dim v_strFMC As String = ChkCmbMng.Text

                DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", v_strFMC), "F", CmbExchange.Text)

            ElseIf CmbTradingMode.Text = "By Strategy" Then

                ' Strategy mode ignores the selector and sends the literal "''" as the fund list.
                DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, "''", "S", CmbExchange.Text)

            ElseIf CmbTradingMode.Text = "By Fund Group" Then
                Dim v_strFMC As String = ChkCmbMng.Text

                DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", v_strFMC), "FG", CmbExchange.Text)

            End If

        Catch ex As Exception
            ' When the policy returns False the exception is swallowed and DTValidBroker keeps its
            ' previous contents.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Enables the order inputs and loads fund rows for the current selection. In manager or group
    ''' mode nothing happens unless at least one item is checked; strategy mode loads regardless of
    ''' the selector.
    ''' </summary>
    Private Sub LoadSelection()

        Try

            If (ChkCmbMng.Text.Length > 0) And CmbTradingMode.Text <> "By Strategy" Then

                If CmbTradingMode.Text = "By Fund Manager" Then
                    LblSecCode.Text = MYLanguage.Lbl_SecurityCode
                    CmbBuySell.Enabled = True
                    CmbExchange.Enabled = True
                    CmbSec.Enabled = True
                    TxtPrice.Enabled = True
                    DtTradeDate.Enabled = True
                    DtSettleDate.Enabled = True


                    Dim strFMC As String = ""

                    ' Funds are loaded into DT and the grid before the broker table is fetched, so
                    ' both reflect the same checked items.
                    LoadFundByManager()

                    strFMC = ChkCmbMng.Text

                    If strFMC = "" Then strFMC = "''"

                    DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", strFMC), "F", CmbExchange.Text)

                ElseIf CmbTradingMode.Text = "By Fund Group" Then
                    LblSecCode.Text = MYLanguage.Lbl_SecurityCode
                    CmbBuySell.Enabled = True
                    CmbExchange.Enabled = True
                    CmbSec.Enabled = True
                    TxtPrice.Enabled = True
                    DtTradeDate.Enabled = True
                    DtSettleDate.Enabled = True

                    Dim strFMC As String = ""

                    ' Same sequence as the manager branch, but funds come from the group lookup
                    ' and the broker call uses the "FG" type.
                    LoadFundByFundGrp()

                    strFMC = ChkCmbMng.Text
                    If strFMC = "" Then strFMC = "''"

                    DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", strFMC), "FG", CmbExchange.Text)
                End If
            Else
                ' This branch also runs with an empty selection in manager or group mode, where it
                ' does nothing.
                If CmbTradingMode.Text = "By Strategy" Then
                    CmbBuySell.Enabled = True
                    CmbExchange.Enabled = True
                    CmbSec.Enabled = True
                    DtTradeDate.Enabled = True
                    DtSettleDate.Enabled = True
                    TxtPrice.Enabled = True
                    LoadFundByStrategy()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets the five broker column captions to the user's favourite brokers. If none are stored,
    ''' the user is prompted through FormRadarStockBrokers and the lookup is repeated, and unused
    ''' broker columns are hidden afterwards either way.
    ''' </summary>
    Private Sub LoadFavBrokers()

        Dim dtFav As RS_SDFEquity.dsSDFEquity._FoEqtFavBrokerPdfDataTable
        Dim frm As FormRadarStockBrokers

        Try

            dtFav = FendarenServices.SDFEquityService.GetFavBrokerByUserID(SecurityManager.CurrentUser.U_ID)
            If dtFav.Rows.Count > 0 Then
                ' Only the first returned row is used; any further rows are ignored.
                GvColBroker1.Caption = dtFav(0).Broker1
                GvColBroker2.Caption = dtFav(0).Broker2
                GvColBroker3.Caption = dtFav(0).Broker3
                GvColBroker4.Caption = dtFav(0).Broker4
                GvColBroker5.Caption = dtFav(0).Broker5
            Else
                XtraMessageBox.Show(MYLanguage.Str_FavBrokerNotFound, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' ShowDialog blocks until the form closes, so the Broker1 to Broker5 values are
                ' read after the user's choice and before the form is disposed.
                frm = New FormRadarStockBrokers
                frm.Init()
                frm.ShowDialog()
                GvColBroker1.Caption = frm.Broker1()
                GvColBroker2.Caption = frm.Broker2()
                GvColBroker3.Caption = frm.Broker3()
                GvColBroker4.Caption = frm.Broker4()
                GvColBroker5.Caption = frm.Broker5()
                frm.Dispose()
                frm = Nothing
                ' The repeated lookup lets stored favourites override what the dialog returned; if
                ' it still finds no row the dialog's values remain as captions.
                dtFav = FendarenServices.SDFEquityService.GetFavBrokerByUserID(SecurityManager.CurrentUser.U_ID)
                If dtFav.Rows.Count > 0 Then
                    GvColBroker1.Caption = dtFav(0).Broker1
                    GvColBroker2.Caption = dtFav(0).Broker2
                    GvColBroker3.Caption = dtFav(0).Broker3
                    GvColBroker4.Caption = dtFav(0).Broker4
                    GvColBroker5.Caption = dtFav(0).Broker5
                End If
            End If

            HideUnUseBrokerColumn()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Fills the selector with manager codes or stock fund-group codes, each wrapped in quotes, so
    ''' a code ABC becomes the item 'ABC'; in any other mode the list is just cleared.
    ''' </summary>
    Private Sub LoadManagerFundGroupList()

        Dim dtMng As RS_SDFGeneral.dsSDFGeneral.aaAAAMngSdfDataTable
        Dim dtFund As RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfDataTable
        Dim i As Integer

        Try

            If CmbTradingMode.Text = "By Fund Manager" Then

                dtMng = FendarenServices.SDFGeneralService.GetaaAAAManagerSdf()

                ' Clearing first means switching modes never mixes manager codes with group codes.
                ChkCmbMng.Properties.Items.Clear()

                For i = 0 To dtMng.Rows.Count - 1
                    ChkCmbMng.Properties.Items.Add(String.Format("'{0}'", dtMng(i).qManagerCode))
                Next

            ElseIf CmbTradingMode.Text = "By Fund Group" Then
                dtFund = FendarenServices.SDFTranService.GetFundGroupByFundGrpType("Stock")

                ChkCmbMng.Properties.Items.Clear()

                For i = 0 To dtFund.Rows.Count - 1
                    ChkCmbMng.Properties.Items.Add(String.Format("'{0}'", dtFund(i).qFundGrpCode))
                Next
            Else
                ChkCmbMng.Properties.Items.Clear()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reshapes the screen for the selected mode. Manager and group modes relabel the selector and
    ''' fill it, then wait for a selection; strategy mode hides the selector, relabels the
    ''' compliance column as cash available, shows gross proceeds and loads funds at once.
    ''' </summary>
    Private Sub LoadTradingMode()
        Try
            If CmbTradingMode.Text = "By Fund Manager" Then
                LblManger.Text = MYLanguage.Lbl_FundManager
                GvColRulesMax.Caption = MYLanguage.Col_ComplianceMaxAllowed
                ChkCmbMng.SuperTip = GetSuperTips(MYLanguage.Stt_FundManager, MYLanguage.Stc_FundManager)
                LblManger.Visible = True
                ChkCmbMng.Visible = True
                BtnStrategy.Visible = False
                LoadManagerFundGroupList()
                ' StrategyModeHideShow receives True in both manager and group modes and False in
                ' strategy mode.
                StrategyModeHideShow(True)
                GvColGrossProceed.Visible = False
            ElseIf CmbTradingMode.Text = "By Fund Group" Then
                LblManger.Text = MYLanguage.Lbl_FundGrp
                GvColRulesMax.Caption = MYLanguage.Col_ComplianceMaxAllowed
                ChkCmbMng.SuperTip = GetSuperTips(MYLanguage.Stt_FundGrp, MYLanguage.Stc_FundGrp)
                LblManger.Visible = True
                ChkCmbMng.Visible = True
                BtnStrategy.Visible = False
                LoadManagerFundGroupList()
                StrategyModeHideShow(True)
                GvColGrossProceed.Visible = False
            ElseIf CmbTradingMode.Text = "By Strategy" Then
                LblManger.Visible = False
                GvColRulesMax.Caption = MYLanguage.Col_CashAvailable
                ChkCmbMng.Visible = False
                BtnStrategy.Visible = True
                CmbBuySell.Enabled = True
                CmbExchange.Enabled = True
                CmbSec.Enabled = True
                DtTradeDate.Enabled = True
                DtSettleDate.Enabled = True
                TxtPrice.Enabled = True
                GvColGrossProceed.Visible = True
                LoadFundByStrategy()
                StrategyModeHideShow(False)
            End If

            ' Column visibility changed above, so visible indexes are renumbered before columns
            ' are best-fitted.
            SetGridColumnVisibleIndex()

            GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers VisibleIndex in the order of the column collection, skipping hidden columns; with
    ''' A visible, B hidden and C visible, A gets 0 and C gets 1.
    ''' </summary>
    Private Sub SetGridColumnVisibleIndex()
        Try
            Dim i As Integer = 0
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                If col.Visible Then
                    col.VisibleIndex = i
                    i = i + 1
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the funds for the checked managers into DT and binds the grid to it. If EditValue is
    ''' Nothing, ToString throws and the catch handles it.
    ''' </summary>
    Private Sub LoadFundByManager()

        Try
            DT = FendarenServices.RadarStockService.GetFundsByManager(ChkCmbMng.EditValue.ToString)
            ' The grid shows the same DT table that RefreshLimit later passes to the limit engine.
            GridStockMain.DataSource = DT

            GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same as LoadFundByManager, but the checked values are sent to the fund-group lookup.
    ''' </summary>
    Private Sub LoadFundByFundGrp()

        Try
            DT = FendarenServices.RadarStockService.GetFundsByFundGrp(ChkCmbMng.EditValue.ToString)
            GridStockMain.DataSource = DT

            GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads ChkCmbMng.EditValue even though the selector is hidden in strategy mode.
    ''' </summary>
    Private Sub LoadFundByStrategy()
        Try

            DT = FendarenServices.RadarStockService.GetFundsByStrategy(ChkCmbMng.EditValue.ToString)

            GridStockMain.DataSource = DT

            GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the grid's limit figures for the chosen security, and does nothing while no
    ''' security is entered. When v_bSaveCheck is True no progress splash is shown and the flag is
    ''' passed on to the limit engine.
    ''' </summary>
    Private Sub RefreshLimit(Optional ByVal v_bSaveCheck As Boolean = False)

        Try

            If CmbSec.Text.Length > 0 Then

                Dim v_dblPrice As Double
                Dim v_strTranType As String = ""

                'Validate price
                If TxtPrice.EditValue = Nothing Then
                    ' An empty price is sent to the engine as 0.
                    v_dblPrice = 0
                Else
                    ' Text that is not numeric makes CType throw, and the outer catch handles it.
                    v_dblPrice = CType(TxtPrice.Text, Double)
                End If

                ' Any text other than BUY, whatever its case, counts as a sell: "Sell" and an
                ' empty box both give "S".
                If CmbBuySell.Text.ToUpper = "BUY" Then
                    v_strTranType = "B"
                Else
                    v_strTranType = "S"
                End If

                If v_bSaveCheck = False Then
                    ' Any splash already open is closed first, so ShowForm always starts with none
                    ' displayed.
                    SplashScreenManager.CloseForm(False)
                    SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
                    Threading.Thread.Sleep(300)
                End If

                Try
                    ' The current DT goes in and is replaced by the returned table; the Finally
                    ' block closes the splash even when the call fails.
                    DT = FendarenServices.RadarStockService.GetLatestLimitEngine(v_strTranType, "O", v_dblPrice, CmbSec.Text, DT, v_bSaveCheck, False)
                Finally
                    If v_bSaveCheck = False Then
                        SplashScreenManager.CloseForm(False)
                    End If
                End Try

                ' Clearing the data source first makes the grid rebind even if the same table
                ' object comes back.
                GridStockMain.DataSource = Nothing
                GridStockMain.DataSource = DT

                ' Sum returns DBNull when there are no rows or every value is null. The column
                ' shows only for a positive total: holdings of 0 and 0 hide it, while 0 and 500
                ' show it.
                Dim v_objFreezeSum As Object = DT.Compute("Sum(FreezeHolding)", String.Empty)
                If Not IsDBNull(v_objFreezeSum) AndAlso CDbl(v_objFreezeSum) > 0.0 Then
                    GvColFreezeHolding.Visible = True
                Else
                    GvColFreezeHolding.Visible = False
                End If

                SetGridColumnVisibleIndex()

                GridView.BestFitColumns()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Returns the broker flag for the first row whose FundCode matches, picking column 1 to 5 by
    ''' position. Any other broker number, such as 0 or 6, reads column 5, and with no match, or a
    ''' handled exception, the function returns False, Boolean's default.
    ''' </summary>
    Private Function CheckValidBroker(ByVal v_strFundCode As String, ByVal v_iBroker As Integer) As Boolean

        Try


            For i = 0 To DTValidBroker.Rows.Count - 1


                ' Columns are read by position, so the order of the service's columns matters
                ' here.
                If v_strFundCode = DTValidBroker(i).Item("FundCode").ToString Then
                    If v_iBroker = 1 Then
                        Return DTValidBroker(i)(1)
                    ElseIf v_iBroker = 2 Then
                        Return DTValidBroker(i)(2)
                    ElseIf v_iBroker = 3 Then
                        Return DTValidBroker(i)(3)
                    ElseIf v_iBroker = 4 Then
                        Return DTValidBroker(i)(4)
                    Else
                        Return DTValidBroker(i)(5)
                    End If
                End If
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Checks the stock and price, refreshes the valid brokers and compares the price with the
    ''' stock's limit. On success it refreshes limits and enables the grid and action buttons; the
    ''' daily threshold and the grid total are recomputed on every path.
    ''' </summary>
    Private Sub ValidateTranPrice()
        Dim v_dblPriceLimit As Double
        Dim v_bPriceCheck As Boolean
        Dim v_bWarningChk As Boolean

        Try

            If CmbSec.Text.Length = 0 Then
                XtraMessageBox.Show(MYLanguage.Str_InvalidStockCode, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbSec.Focus()
            ElseIf CType(TxtPrice.Text, Double) < 0 Then
                XtraMessageBox.Show(MYLanguage.Str_PriceMustMoreThan0, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtPrice.Focus()
            Else

                ' Repeats the broker refresh done in RefreshValidBroker, using the same mode
                ' codes.
                If CmbTradingMode.Text = "By Fund Manager" Then
                    Dim strFMC As String = ChkCmbMng.Text

                    DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", strFMC), "F", CmbExchange.Text)

                ElseIf CmbTradingMode.Text = "By Strategy" Then

                    DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, "''", "S", CmbExchange.Text)

                ElseIf CmbTradingMode.Text = "By Fund Group" Then
                    Dim strFMC As String = ChkCmbMng.Text

                    DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", strFMC), "FG", CmbExchange.Text)
                End If

                v_bWarningChk = False
                ' The company setting's value is converted to Boolean; True turns a limit breach
                ' into a warning and not a stop.
                v_bWarningChk = FendarenServices.UtilityService.GetCompanySetting("RSWarningPriceLimit")

                v_bPriceCheck = False
                v_dblPriceLimit = 0

                ' Buy is taken from SelectedIndex 0 and every other index counts as a sell, while
                ' RefreshLimit decides by the text "BUY".
                If CmbBuySell.SelectedIndex = 0 Then
                    v_dblPriceLimit = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(CmbSec.Text, "B")

                    ' A limit of -1 means no limit applies. With a limit of 10.50 and a price of
                    ' 10.60 the check fails: in warning mode a message appears and processing
                    ' continues, otherwise the price box is focused and nothing is enabled.
                    If v_dblPriceLimit <> -1 And CType(TxtPrice.Text, Double) > v_dblPriceLimit Then
                        If v_bWarningChk = True Then
                            XtraMessageBox.Show("Warning! Price entered over Upside Limit: " & v_dblPriceLimit.ToString, "Upside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            v_bPriceCheck = True
                        Else
                            XtraMessageBox.Show("Price entered over Price Limit: " & v_dblPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                            TxtPrice.Focus()
                            TxtPrice.SelectAll()
                        End If

                    Else
                        v_bPriceCheck = True
                    End If
                Else
                    v_dblPriceLimit = FendarenServices.LimitEngineService.GetPriceLimitByStock_TranType(CmbSec.Text, "S")

                    ' Sell mirror of the buy check: the failure is a price below the downside
                    ' limit, and -1 again means no limit.
                    If v_dblPriceLimit <> -1 And CType(TxtPrice.Text, Double) < v_dblPriceLimit Then
                        If v_bWarningChk = True Then
                            XtraMessageBox.Show("Warning! Price entered below Downside Limit: " & v_dblPriceLimit.ToString, "Downside Limit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            v_bPriceCheck = True
                        Else
                            XtraMessageBox.Show("Price entered below Price Limit: " & v_dblPriceLimit.ToString, "Price Limit", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                            TxtPrice.Focus()
                            TxtPrice.SelectAll()
                        End If

                    Else
                        v_bPriceCheck = True
                    End If
                End If

                If v_bPriceCheck = True Then

                    ' When the trading mode's selected index is 2 the limit refresh is skipped,
                    ' but the grid and buttons are still enabled.
                    If CmbTradingMode.SelectedIndex <> 2 Then
                        RefreshLimit(False)
                    End If


                    GridStockMain.Enabled = True
                    GridView.BestFitColumns()
                    BtnRsSave.Enabled = True
                    BtnBreachLimit.Enabled = True
                    BtnIncreaseLimit.Enabled = True
                    BtnPrintDealingInstruction.Enabled = True
                    GridStockMain.Focus()
                End If
            End If

            ' These run even after a failed validation message, since they sit outside every
            ' branch.
            RefreshDailyThreshold()
            CalGridTotalTradeValue()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
