' Sets up a multi-fund order-entry control. It translates its captions, wires lazy lookups for the
' exchange and security combos, and resets the form to a locked starting state whose date limits
' come from the back-office business date. The constructor applies the captions, attaches the
' combo handlers, presets the default exchange and then calls Initial(False); a later call to
' Initial(True) clears only the stock-specific fields. The pool-order button and the buy/sell
' handler both write to the shared per-fund table DT, whose columns include FundCurrency,
' CurrentHolding, CPercent, TPercent, Quantity and Broker1 to Broker5.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenServiceRef
Imports System.Linq
Imports FendarenServiceRef.SDF_MACC.dsSDFAccount
Imports FendarenServiceRef.SDF_MACC.dsSDFAccountTableAdapters

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Global Vars "

    ''' <summary>
    ''' Filled from the "RSOrderMethod" company setting, but only on the first Initial(False) call;
    ''' a reset does not read it again.
    ''' </summary>
    Dim m_sOrderMethod As String = ""
    ''' <summary>
    ''' Read once in the constructor and pushed into CmbExchange, so each new instance starts on the
    ''' company's default exchange.
    ''' </summary>
    Dim m_sDefaultExchange As String = ""
    ''' <summary>
    ''' Per-fund working table. BtnStrategy_Click writes an allocation into one row of it, and the
    ''' sell branch of the buy/sell handler zeroes the quantity and broker columns of every row.
    ''' </summary>
    Dim DT As New DataTable
    Dim DTValidBroker As New DataTable

    Dim dDealerLimit As Double = 0

    Dim bLimitFlag As Boolean = False

    ''' <summary>
    ''' Five pairs of flags follow, one pair for each broker slot numbered 1 to 5, which is the same
    ''' numbering as the Broker1 to Broker5 columns of DT.
    ''' </summary>
    Dim bBroker1Breach As Boolean = False
    Dim BBroker1BreachGlobal As Boolean = False

    Dim bBroker2Breach As Boolean = False
    Dim BBroker2BreachGlobal As Boolean = False

    Dim bBroker3Breach As Boolean = False
    Dim BBroker3BreachGlobal As Boolean = False

    Dim bBroker4Breach As Boolean = False
    Dim BBroker4BreachGlobal As Boolean = False

    Dim bBroker5Breach As Boolean = False
    Dim BBroker5BreachGlobal As Boolean = False

#End Region

#Region " Initialize "

    ''' <summary>
    ''' Pulls every label, group, grid-column and button caption from MYLanguage. Each tooltip is
    ''' built by GetSuperTips from a pair of entries, an Stt_ entry for the title and an Stc_ entry
    ''' for the content.
    ''' </summary>
    Private Sub ApplyUIText()
        Try
            GrpOrder.Text = MYLanguage.Hdr_OrderInformation
            LblTradingMode.Text = MYLanguage.Lbl_TradingMode
            LblManger.Text = MYLanguage.Lbl_FundManager
            LblTransactionType.Text = MYLanguage.Lbl_TransactionType
            LblExchange.Text = MYLanguage.Lbl_Exchange
            LblSecCode.Text = MYLanguage.Lbl_SecCode
            LblPrice.Text = MYLanguage.Lbl_Price
            GrpInformation.Text = MYLanguage.Hdr_StockInformation
            LblCurrency.Text = MYLanguage.Lbl_Currency
            LblLastPrice.Text = MYLanguage.Lbl_LastPrice
            LblTradeDate.Text = MYLanguage.Lbl_TradeDate
            LblSettleDate.Text = MYLanguage.Lbl_SettlementDate
            LblCPL.Text = MYLanguage.Lbl_CurrentPurchaseLevel
            LblNPT.Text = MYLanguage.Lbl_NettPurchaseThreshold

            GvColManager.Caption = MYLanguage.Col_Manager
            GvColFundCode.Caption = MYLanguage.Col_FundCode
            GvColFundName.Caption = MYLanguage.Col_FundName
            GvColFundValue.Caption = MYLanguage.Col_FundValue
            GvColFundCurrency.Caption = MYLanguage.Col_CurrencyCode
            GvColERate.Caption = MYLanguage.Col_ExchangeRate
            GvColCurrentHolding.Caption = MYLanguage.Col_CurrentHolding
            GvColFreezeHolding.Caption = MYLanguage.Col_FreezeUnits
            GvColCurrentPerc.Caption = MYLanguage.Col_CurrentPerc
            GvColTargetPerc.Caption = MYLanguage.Col_TargetPerc
            GvColVeto.Caption = MYLanguage.Col_Veto
            GvColRulesMax.Caption = MYLanguage.Col_ComplianceMaxAllowed
            GvColRemark.Caption = MYLanguage.Col_Remarks

            BtnFavBroker.Text = MYLanguage.Btn_FavBroker
            BtnIncreaseLimit.Text = MYLanguage.Btn_IncreaseLimit
            BtnPrintDealingInstruction.Text = MYLanguage.Btn_Print
            BtnBreachLimit.Text = MYLanguage.Btn_Breach
            BtnRsSave.Text = MYLanguage.Btn_SaveOrder
            BtnMoreDetails.Text = MYLanguage.Btn_MoreDetails

            CmbTradingMode.SuperTip = GetSuperTips(MYLanguage.Stt_TradingMode, MYLanguage.Stc_TradingMode)
            CmbBuySell.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionType)
            CmbExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_Exchange)
            CmbSec.SuperTip = GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_Stock)
            TxtPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
            DtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
            DtSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)

            BtnFavBroker.SuperTip = GetSuperTips(MYLanguage.Stt_FavBroker, MYLanguage.Stc_FavBroker)
            BtnIncreaseLimit.SuperTip = GetSuperTips(MYLanguage.Stt_IncreaseLimit, MYLanguage.Stc_IncreaseDealerLimit)
            BtnPrintDealingInstruction.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_PrintDI)
            BtnBreachLimit.SuperTip = GetSuperTips(MYLanguage.Stt_ViewBreaches, MYLanguage.Stc_ViewBreaches)
            BtnRsSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveOrder)
            BtnMoreDetails.SuperTip = GetSuperTips(MYLanguage.Stt_MoreDetails, MYLanguage.Stc_MoreDetails)
        Catch ex As Exception
            ' The exception goes to the "PresentationPolicy" policy and is rethrown only when that
            ' policy returns True; otherwise it is swallowed and the method simply stops at the
            ' failing step.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' InitializeComponent must run first because every later line touches designer-created
    ''' controls. Initial(False) runs last, so the default exchange is already set when the trading
    ''' mode and brokers are loaded.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ApplyUIText()

        ' Both combos share the same two handlers, and those handlers branch on sender.Name, so
        ' renaming either control silently changes which branch it takes.
        AddHandler CmbSec.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbSec.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed

        m_sDefaultExchange = FendarenServices.UtilityService.GetCompanySetting("RSDefaultExchange")
        CmbExchange.SetMyValue(m_sDefaultExchange)

        Initial(False)
    End Sub
    ''' <summary>
    ''' With bReset False, Initial does the first-time setup: it caches company settings, sets the
    ''' visibility of the dealer-limit button, and loads brokers and the trading mode. With True, it
    ''' clears the security, price, chart and currency fields and reloads the selection. Both paths
    ''' then lock editing and recompute the date limits and the daily threshold.
    ''' </summary>
    Sub Initial(ByVal bReset As Boolean)
        Try
            If bReset = False Then
                m_bCycle2nd = FendarenServices.UtilityService.GetCompanySetting("Cycle2nd")
                m_sOrderMethod = FendarenServices.UtilityService.GetCompanySetting("RSOrderMethod")
                m_bPrintDealingInstruction = FendarenServices.UtilityService.GetCompanySetting("RSPrintDealingSheet")

                ' The check only decides whether BtnIncreaseLimit is visible; the button is still
                ' disabled further down, so a visible button starts out unclickable.
                If FendarenServices.SDFComplianceService.CheckDealerLimitByUser(FendarenServices.SecurityManager.CurrentUser.U_ID) = True Then
                    BtnIncreaseLimit.Visible = True
                Else
                    BtnIncreaseLimit.Visible = False
                End If
                ' If this actually changes the index, CmbTradingMode_SelectedIndexChanged also
                ' runs LoadTradingMode, so it can run twice during the first setup.
                CmbTradingMode.SelectedIndex = 0
                LoadFavBrokers()
                LoadTradingMode()

            Else
                CmbSec.SetMyValue("")
                ChartPrice.DataSource = Nothing
                TxtPrice.Text = ""
                LblSecName.Text = ""
                TxtCurrency.Text = ""
                TxtLastPrice.Text = ""
                CmbSec.Enabled = True
                LoadSelection()
            End If
            ' Price, dates and the action buttons stay locked after every Initial call;
            ' BtnStrategy_Click is one path that unlocks the price and date editors again.
            TxtPrice.Enabled = False
            DtTradeDate.Enabled = False
            DtSettleDate.Enabled = False

            BtnMoreDetails.Enabled = False
            BtnBreachLimit.Enabled = False
            BtnIncreaseLimit.Enabled = False

            BtnRsSave.Enabled = False
            BtnPrintDealingInstruction.Enabled = False
            GrpOrder.Enabled = True
            GrpInformation.Enabled = True
            PnFooter.Enabled = True

            dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' When second-cycle mode is on and "EODFlagDC1" is not exactly the string "True", the
            ' minimum date comes from GetBoBizDate(1, 0); in every other case it comes from
            ' GetBoBizDate(0, 0).
            If m_bCycle2nd Then
                ' check against 2nd Cycle closing
                If FendarenServices.UtilityService.GetCompanySetting("EODFlagDC1") = "True" Then
                    DtTradeDate.Properties.MinValue = dtBoBizDate
                    DtSettleDate.Properties.MinValue = dtBoBizDate
                Else
                    dtBoBizDateCycle2 = FendarenServices.UtilityService.GetBoBizDate(1, 0)
                    DtTradeDate.Properties.MinValue = dtBoBizDateCycle2
                    DtSettleDate.Properties.MinValue = dtBoBizDateCycle2

                End If
            Else
                DtTradeDate.Properties.MinValue = dtBoBizDate
                DtSettleDate.Properties.MinValue = dtBoBizDate

            End If
            ' Both pickers default to dtBoBizDate, whichever minimum was chosen above.
            DtTradeDate.DateTime = dtBoBizDate
            DtSettleDate.DateTime = dtBoBizDate
            RefreshDailyThreshold()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region

#Region " Loading Combo "
    ''' <summary>
    ''' Picks the loading logic by the control's Name. In VB, comparing a String with Nothing treats
    ''' Nothing as "", so a key of "" takes the full-list branch just as Nothing does, while any
    ''' other text takes the filtered lookup branch.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case v_ObjCmb.Name
                Case "CmbSec"
                    Dim dtView As RS_SDFEquity.dsSDFEquity.v_aaEqtSecPdfDataTable
                    If v_sKey = Nothing Then
                        dtView = FendarenServices.SDFEquityService.GetEqtSecurityListByExchange(CmbExchange.Text)
                    Else
                        dtView = FendarenServices.SDFEquityService.GetEqtSecurityListByExchangeByLookup(CmbExchange.Text, v_sKey)
                    End If
                    ' The data source is detached before the columns are rebuilt. Value and
                    ' display members are both the stock code, so the editor shows the code while
                    ' the popup also lists the name.
                    v_ObjCmb.Properties.DataSource = Nothing
                    v_ObjCmb.Properties.Columns.Clear()
                    v_ObjCmb.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 100, MYLanguage.Col_Security))
                    v_ObjCmb.Properties.Columns.Add(New LookUpColumnInfo("StockName", 100, MYLanguage.Col_SecurityName))
                    v_ObjCmb.Properties.ValueMember = "qStockCode"
                    v_ObjCmb.Properties.DisplayMember = "qStockCode"
                    v_ObjCmb.Properties.DataSource = dtView
                    'BestFit Column
                    BestFitColumns(v_ObjCmb)
                    'end Bestfit column
                    CmbSec.ShowPopup()
                Case "CmbExchange"
                    ' The exchange list comes from the shared QuickCMBLoad helper under the
                    ' "EXCHANGESDF" key, filtered by v_sKey when one is given.
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region



#Region " Mode of Transaction Combo "
    ''' <summary>
    ''' Reacts only to the dropdown arrow. Other editor buttons fall through untouched.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Combo Then
                ' sender is typed as Object, so .Name, .ShowPopup and LoadCMB's LookUpEdit
                ' parameter all rely on late binding being allowed.
                If sender.Name = "CmbSec" Then
                    ' Securities are listed per exchange, so an empty exchange blocks the lookup
                    ' and moves focus to the exchange combo.
                    If CmbExchange.Text = "" Then
                        XtraMessageBox.Show(MYLanguage.Str_SelectExchange, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        CmbExchange.Focus()
                    Else
                        ' Passing "" counts as no key, so the arrow always shows the full list for
                        ' the exchange. LoadCMB has already popped up CmbSec, so the popup is
                        ' requested twice.
                        LoadCMB(sender, "")
                        sender.ShowPopup()
                    End If
                Else
                    LoadCMB(sender)
                    sender.ShowPopup()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text matches no list entry. The text is then used as a lookup key to reload
    ''' and reopen the list. Because "" equals Nothing in VB, clearing the box does nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                If sender.Name = "CmbSec" Then
                    If CmbExchange.Text = "" Then
                        XtraMessageBox.Show(MYLanguage.Str_SelectExchange, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        CmbExchange.Focus()
                    Else
                        LoadCMB(sender, sender.text)
                        sender.ShowPopup()

                    End If
                Else
                    LoadCMB(sender, sender.text)
                    sender.ShowPopup()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region

#Region " Pool Order Function "

    ''' <summary>
    ''' Shows FormRSPoolOrder modally and reads five values back through GetResultPara. Nothing
    ''' happens unless a non-empty stock code comes back. The first returned number goes into
    ''' TxtPrice, and the second is written into the first valid broker column of one fund row.
    ''' </summary>
    Private Sub BtnStrategy_Click(sender As System.Object, e As EventArgs) Handles BtnStrategy.Click
        Try
            Dim bBuyAllocation, bSellAllocation As Double
            Dim dAsset As Double
            Dim iRiskType As Integer
            Dim sStockCode As String
            Dim bFundCurrency As Boolean = False

            bBuyAllocation = 0
            bSellAllocation = 0
            dAsset = 0
            iRiskType = 0
            sStockCode = ""

            Dim Result As New FormRSPoolOrder()
            Result.ShowDialog()
            Result.GetResultPara(sStockCode, bBuyAllocation, bSellAllocation, dAsset, iRiskType)
            If sStockCode.Length > 0 Then
                ' iRiskType doubles as the buy/sell index: 0 selects the first entry and 1 the
                ' second. If the index changes, the handler runs before the new security is set,
                ' acting on whatever security text is already shown.
                CmbBuySell.SelectedIndex = iRiskType
                CmbExchange.SetMyValue(FendarenServices.RadarStockService.GetExchangeByStockCode(sStockCode))
                CmbSec.SetMyValue(sStockCode)
                TxtPrice.Text = bBuyAllocation
                TxtPrice.Enabled = True
                ' The security is validated and the valid brokers are refreshed before the first
                ' valid broker column is picked, so that column name reflects the new stock.
                ValidateStockCode()
                RefreshValidBroker()
                Dim w_sReturnColumn As String = GetFirstValidBroker()
                ' Only the first row whose FundCurrency equals TxtCurrency gets the allocation.
                ' For example, with currency "USD" and rows "MYR", "USD", "USD", only the second
                ' row is written, because of Exit For.
                For i = 0 To DT.Rows.Count - 1
                    If TxtCurrency.Text = DT(i)!FundCurrency.ToString Then
                        If iRiskType = 1 Then
                            ' For risk type 1, CurrentHolding is also overwritten with the same
                            ' number placed in the broker column.
                            DT(i)("CurrentHolding") = bSellAllocation
                            DT(i)(w_sReturnColumn) = bSellAllocation

                        Else
                            DT(i)(w_sReturnColumn) = bSellAllocation
                        End If
                        bFundCurrency = True
                        Exit For
                    End If
                Next
                ' Reached when no fund matches the stock's currency. The allocation is dropped,
                ' but the gross proceeds are still recalculated and the dates are unlocked.
                If bFundCurrency = False Then
                    XtraMessageBox.Show("Pool Fund With Currency: " & TxtCurrency.Text & " doesn't exist.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                CalGrossProceed()
                DtTradeDate.Enabled = True
                DtSettleDate.Enabled = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region " Trading Mode "
    ''' <summary>
    ''' Every trading-mode change just reruns LoadTradingMode; no other state is reset here.
    ''' </summary>
    Private Sub CmbTradingMode_SelectedIndexChanged(sender As System.Object, e As EventArgs) Handles CmbTradingMode.SelectedIndexChanged
        Try
            LoadTradingMode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Index 0 colours the combo green and index 1 pink; any other index does nothing. Refreshes
    ''' only happen once a security is chosen, and RefreshLimit is skipped when the trading mode
    ''' text is exactly "By Strategy".
    ''' </summary>
    Private Sub CmbOrdTranMode_SelectedIndexChanged(sender As System.Object, e As EventArgs) Handles CmbBuySell.SelectedIndexChanged
        Try
            If CmbBuySell.SelectedIndex = 0 Then
                CmbBuySell.BackColor = Color.LightGreen
                If CmbSec.Text.Length <> 0 Then
                    If CmbTradingMode.Text <> "By Strategy" Then
                        RefreshLimit(False)
                    End If
                    ' On the buy path the limit is refreshed before veto and exchange rate; the
                    ' sell path does veto and exchange rate first.
                    RefreshVeto()
                    RefreshExchangeRate()
                    RefreshDailyThreshold()
                End If
            ElseIf CmbBuySell.SelectedIndex = 1 Then
                CmbBuySell.BackColor = Color.LightPink
                If CmbSec.Text.Length <> 0 Then
                    RefreshVeto()
                    RefreshExchangeRate()
                    If CmbTradingMode.Text <> "By Strategy" Then
                        RefreshLimit(False)
                    End If
                    RefreshDailyThreshold()

                    ' Switching to the sell side throws away any planned allocation. Each fund's
                    ' target percent is set back to its current percent, and the quantity and all
                    ' five broker columns are set to 0.
                    For i = 0 To DT.Rows.Count - 1
                        DT(i)("TPercent") = DT(i)("CPercent")
                        DT(i)("Quantity") = 0
                        DT(i)("Broker1") = 0
                        DT(i)("Broker2") = 0
                        DT(i)("Broker3") = 0
                        DT(i)("Broker4") = 0
                        DT(i)("Broker5") = 0


                    Next
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
