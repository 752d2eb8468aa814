' Sets up an order-amendment user control: it applies localized captions and super tips, gives the
' broker lookup a list that loads on demand, and fills stock details when a stock is chosen. The
' constructor runs InitializeComponent, ApplyUIText, Initial, then attaches the broker handlers.
' Choosing a stock calls the stock service with m_sBuySell, fills the currency, last price and
' date limits, enables the list button and loads the transaction list. Each handler passes
' exceptions to the "PresentationPolicy" and rethrows only when that policy asks for it.
Imports DevExpress.XtraEditors

Partial Public Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim DT As New System.Data.DataTable
    ''' <summary>
    ''' Fetched once per instance from the utility service, as a field initializer that runs before
    ''' the constructor body.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dTotalOrder As Double = 0
    Dim dTotalAmount As Double = 0
    Dim sOrderGrpID As String = ""
    Dim dDealerLimit As Double = 0
    Dim bLimitFlag As Boolean = False
    Dim bPoolFundAllocation As Boolean = False

    Private Sub ApplyUIText()
        GrpOrderPanel.Text = MYLanguage.Hdr_OrderInformation
        LblSecCode.Text = MYLanguage.Lbl_SecCode
        LblPrice.Text = MYLanguage.Lbl_Price
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        LblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        LblCPL.Text = MYLanguage.Lbl_CurrentPurchaseLevel
        LblNPT.Text = MYLanguage.Lbl_NettPurchaseThreshold
        BtnMoreDetails.Text = MYLanguage.Btn_MoreDetails

        GrpOrderRelatedInfo.Text = MYLanguage.Hdr_StockInformation
        LblTransactionType.Text = MYLanguage.Lbl_TransactionType
        LblCurrency.Text = MYLanguage.Lbl_Currency
        LblLastPrice.Text = MYLanguage.Lbl_LastPrice
        LblCP.Text = MYLanguage.Lbl_CounterParty
        BtnIncreaseLimit.Text = MYLanguage.Btn_IncreaseLimit
        BtnPrint.Text = MYLanguage.Btn_Print
        BtnSave.Text = MYLanguage.Btn_Save

        GvColPCM.Caption = MYLanguage.Col_PCM
        GvColManager.Caption = MYLanguage.Col_Manager
        GvColqFundCode.Caption = MYLanguage.Col_FundCode
        GvColFundName.Caption = MYLanguage.Col_FundName
        GvColFundValue.Caption = MYLanguage.Col_FundValue
        GvColFundCurrency.Caption = MYLanguage.Col_CurrencyCode
        GvColERate.Caption = MYLanguage.Col_ExchangeRate
        GvColCurrentPerc.Caption = MYLanguage.Col_CurrentPerc
        GvColTargetPerc.Caption = MYLanguage.Col_TargetPerc
        GvColCurrentHolding.Caption = MYLanguage.Col_CurrentHolding
        GvColRulesMax.Caption = MYLanguage.Col_ComplianceMaxAllowed
        GvColRulesMax.ToolTip = "Double Click To View Details"
        GvColQuantity.Caption = MYLanguage.Col_Quantity
        GvColRemark.Caption = MYLanguage.Col_Remarks

        ' Each super tip is built by GetSuperTips from a title string and a content string of the
        ' current language.
        CmbStock.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_StockAmend)
        BtnListOrder.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_BrowseOrder)
        TxtPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        DtTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        DtSettleDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        BtnIncreaseLimit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_IncreaseLimit, MYLanguage.Stc_IncreaseDealerLimit)
        BtnPrint.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_PrintDI)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveAmend)
        BtnMoreDetails.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_MoreDetails, MYLanguage.Stc_MoreDetails)
        CmbBroker.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Broker, MYLanguage.Stc_Broker)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        Call InitializeComponent()
        ' Must follow InitializeComponent, because the labels, buttons and grid columns it sets
        ' are only created there.
        Call ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        Call Initial()
        ' Attached in code rather than by a Handles clause; the cast exposes the ButtonPressed
        ' event of ButtonEdit, which LookUpEdit inherits.
        AddHandler CType(CmbBroker, ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBroker.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The combo button loads the full broker list with no filter key, then opens the popup
            ' to show it.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                Call LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            ElseIf e.Button.Kind = -10 Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy wants the error rethrown; a bare Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB a string compared with Nothing is treated as empty, so both empty and missing
            ' text skip the reload.
            If sender.Text <> Nothing Then
                ' The typed text is passed as the key, so the list is loaded filtered by what the
                ' user entered.
                Call LoadCMB(CType(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matching on the upper-cased control name ignores the case of the name; a control
            ' with any other name loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case UCase("cmbBroker")
                    ' Broker rows come from the "EQTBROKERSDF" source, filtered by v_sKey when one
                    ' is given.
                    Call QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub CmbStock_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStock.EditValueChanged
        Try
            Dim dtStock As DataTable
            ' Clearing the stock skips the lookup, so the fields keep the values of the previous
            ' stock.
            If CmbStock.EditValue <> Nothing Then
                dtStock = FendarenServiceRef.FendarenServices.RadarStockService.GetStockDetails(CmbStock.Text, m_sBuySell)
                ' Only the first returned row is read; an empty result raises an exception that
                ' goes to the policy.
                LblSecurityName.Text = dtStock(0)("StockName")
                TxtCurrency.Text = dtStock(0)("Currency")
                ' Eight decimals with digit grouping, so a close of 1234.5 shows as 1,234.50000000
                ' under en-US settings.
                TxtLastPrice.Text = FormatNumber(dtStock(0)("PriceClose").ToString, 8, True, , True)
                DtTradeDate.DateTime = CType(dtStock(0)("StockBizDate"), Date)
                ' The stock's business date becomes the minimum for both the trade and settlement
                ' dates, so neither can be set earlier.
                DtTradeDate.Properties.MinValue = CType(dtStock(0)("StockBizDate"), Date)
                DtSettleDate.Properties.MinValue = CType(dtStock(0)("StockBizDate"), Date)
                BtnListOrder.Enabled = True
                ' BtnListOrder is enabled first, so the list can be reloaded manually after this
                ' automatic load.
                LoadTransactionList()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnList_Click(sender As System.Object, e As System.EventArgs) Handles BtnListOrder.Click
        Try
            ' With stock text present the transactions are reloaded; otherwise the stock list is
            ' loaded and opened so a stock can be picked, and picking one fires EditValueChanged.
            If CmbStock.Text.Length > 0 Then
                Call LoadTransactionList()
            Else
                Call CmbStockLoad()
                CmbStock.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
