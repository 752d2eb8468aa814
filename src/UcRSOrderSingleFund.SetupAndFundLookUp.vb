' Sets up the single-fund stock order control and ties its fund lookup to the order grid. The
' constructor fills localized captions, resets every field and attaches the lookup handlers.
' Typing or pressing the plus button fills the fund list, and leaving the fund box loads that
' fund's details and orders into the grid. DT and sLoadedFundCode carry the grid's table and its
' fund code between the handlers, and the breach button checks whatever the grid currently holds.
Imports DevExpress.XtraEditors
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef

Partial Public Class UcRSOrderSingleFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private dOrderUsed As Double = 0
    ''' <summary>
    ''' Order table behind the grid; it is replaced on each fund load and re-read from the grid
    ''' before a breach check.
    ''' </summary>
    Private DT As New DataTable
    Private DTValidBroker As New DataTable
    Private DTBreachApprovalStatus As New DataTable
    ''' <summary>
    ''' Fund code whose orders are in the grid; it is empty until a load succeeds and is used to
    ''' restore the lookup when a reset is declined.
    ''' </summary>
    Private sLoadedFundCode As String = ""


    ''' <summary>
    ''' Returns the control to its blank state: an unbound grid, reloaded favourite brokers, empty
    ''' security and fund fields, and no loaded fund.
    ''' </summary>
    Private Sub Initial()
        RefreshDailyTransactionLimit()
        GridOrder.DataSource = Nothing
        LoadFavBrokers()
        picBuySell.Image = My.Resources.Fendaren_Char_Default
        TxtSecCode.Text = ""
        TxtSecName.Text = ""
        TxtSecCurrency.Text = ""
        TxtExchange.Text = ""
        TxtLastPrice.Text = ""
        TxtIssuerCode.Text = ""
        TxtIssuerGrp.Text = ""
        TxtSectorCode.Text = ""
        TxtSectorName.Text = ""
        TxtFundName.Text = ""
        TxtFundCurrency.Text = ""
        TxtFundValue.Text = ""
        CmbFundCode.SetMyValue("")
        ' Clearing this means a later reset refusal restores the lookup to empty.
        sLoadedFundCode = ""
    End Sub

    ''' <summary>
    ''' Pulls every caption, column header and super tip from MYLanguage, so all visible text
    ''' follows the active language.
    ''' </summary>
    Private Sub ApplyUIText()

        GrpFundInformation.Text = MYLanguage.Hdr_FundInformation
        GrpStockInformation.Text = MYLanguage.Hdr_SecurityInformation
        BtnBroker.Text = MYLanguage.Btn_Broker
        lblSecCode.Text = MYLanguage.Lbl_SecCode
        lblSecName.Text = MYLanguage.Lbl_SecName
        lblSecCurrency.Text = MYLanguage.Lbl_Currency
        lblExchange.Text = MYLanguage.Lbl_Exchange
        lblLastPrice.Text = MYLanguage.Lbl_LastPrice
        lblIssuerCode.Text = MYLanguage.Lbl_IssuerCode
        lblIssuerGrp.Text = MYLanguage.Lbl_IssuerGrp
        lblSectorCode.Text = MYLanguage.Lbl_SectorCode
        lblSectorName.Text = MYLanguage.Lbl_Sector
        LblDailyTransactionLimit.Text = MYLanguage.Lbl_TransactionLimit
        btnSave.Text = MYLanguage.Btn_SaveOrder
        btnBreachLimit.Text = MYLanguage.Btn_Breach
        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload

        gvColStockCode.Caption = MYLanguage.Col_Security
        gvColStockName.Caption = MYLanguage.Col_SecurityName
        gvColStockCurrency.Caption = MYLanguage.Col_CurrencyCode
        gvColERate.Caption = MYLanguage.Col_ExchangeRate
        gvColCurrentHolding.Caption = MYLanguage.Col_CurrentHolding
        gvColVeto.Caption = MYLanguage.Col_Veto
        gvColCPercent.Caption = MYLanguage.Col_CurrentPerc
        gvColBuySell.Caption = MYLanguage.Col_BuySell
        gvColTradeDate.Caption = MYLanguage.Col_TradeDate
        gvColSettleDate.Caption = MYLanguage.Col_SettlementDate
        gvColTPercent.Caption = MYLanguage.Col_TargetPerc
        gvColRuleMax.Caption = MYLanguage.Col_RuleMax
        gvColOrderQty.Caption = MYLanguage.Col_Quantity
        gvColPrice.Caption = MYLanguage.Col_Price

        CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_MJFundCode)
        BtnBroker.SuperTip = GetSuperTips(MYLanguage.Stt_FavBroker, MYLanguage.Stc_FavBroker)
        btnBreachLimit.SuperTip = GetSuperTips(MYLanguage.Stt_ViewBreaches, MYLanguage.Stc_ViewBreaches)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveOrder)
        btnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Must run after InitializeComponent, because it writes to controls that the designer
        ' creates.
        Initial()

        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCode.Spin, AddressOf CmbControl_Spin
        ' CInt throws if the company setting is not numeric, and that would fail construction of
        ' the control.
        m_iRoundOpt = CInt(FendarenServices.UtilityService.GetCompanySetting("RoundOptionStock"))
    End Sub

    ''' <summary>
    ''' Picks a loader by the upper-cased control name; only the fund lookup is handled, and any
    ''' other control is left as it is.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ' Hands v_sKey through as the key; it is Nothing when the full list is wanted.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown to the
            ' caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the plus button refreshes the list; other buttons fall through to the editor's
            ' default behaviour.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' Fires when typed text matches no list entry; the text becomes the key for reloading, and the
    ''' popup opens on the result.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB a string compared with Nothing is compared with "", so empty text skips the
            ' reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True 'to disable spin
    End Sub

    Private Sub btnBreachLimit_Click(sender As Object, e As EventArgs) Handles btnBreachLimit.Click
        Try

            ' Re-reads the grid's table so the check covers the rows the grid currently shows.
            DT = GridOrder.DataSource
            Dim DTBreach As DataTable = FendarenServices.RadarStockService.GetLimitBreachesSingleFund(DT, CmbFundCode.Text)

            ' An empty breach table gives a message instead of the details dialog.
            If DTBreach.Rows.Count > 0 Then
                Dim FLBD As New FormBreachDetails
                FLBD.SetDataTable(DTBreach, "EQT", "", "", "", 0)
                FLBD.ShowDialog()
            Else
                MessageBox.Show(MYLanguage.Str_NoBreachFound, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the fund lookup; empty text changes nothing.
    ''' </summary>
    Private Sub CmbFundCode_Validated(sender As Object, e As EventArgs) Handles CmbFundCode.Validated
        Try
            If CmbFundCode.Text = "" Then Return

            ' Asks for confirmation only when the grid already holds data; on the first load it
            ' goes straight on.
            If Not IsNothing(GridOrder.DataSource) Then
                Dim result = MessageBox.Show("This will reset all data in the grid, proceed?", "Reset", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If result = DialogResult.No Then
                    ' Declining puts back the fund whose orders are still shown, so the lookup and
                    ' the grid stay in step.
                    CmbFundCode.SetMyValue(sLoadedFundCode)
                    Return
                End If
            End If

            LoadFundDetails(CmbFundCode.Text)

            DT = FendarenServices.RadarStockService.GetRadarStockOrderByFund_View(CmbFundCode.Text)
            ' Unbinds the grid before binding the new table.
            GridOrder.DataSource = Nothing
            GridOrder.DataSource = DT
            ' Recorded only after the loads succeed; if a service call throws, the previous code
            ' is kept.
            sLoadedFundCode = CmbFundCode.Text
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
