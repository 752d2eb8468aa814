' Sets up the currency-forward back-office control: its working dates from company settings and
' the service layer, its localized captions and tooltips, its lookup combo boxes and the control
' lists used for validation. Field initializers run first, when the control is created. The
' constructor then builds the designer controls, applies the captions, wires the three lookup
' combos to shared handlers and fills the validation arrays. The Load event clears the combo data
' sources, fills the transaction-type items from strings cached by ApplyUTText, and then calls
' Init. Lookup combos are filled only when the user opens one or types into it, through LoadCMB.
Imports ObreRo.FendarenServices.Common
Imports FendarenServiceRef
Imports System.Math

Partial Public Class UcRPCurrencyForwardBO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so these service
    ''' calls happen as soon as the control is instantiated. The later date fields rely on that
    ''' order: dtBoBizDate reads bCycle2nd, and dtNextBizDate reads both dtBoBizDate and
    ''' sGlobalCountryCode.
    ''' </summary>
    Dim bCycle2nd As Boolean = FendarenServices.UtilityService.GetCompanySetting("Cycle2nd")
    Dim RoundMultiple As Integer = FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash")
    Dim sGlobalCountryCode As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' IIf evaluates both of its arguments and returns Object, so the first argument is 1 when the
    ''' Cycle2nd setting is on and 0 otherwise; the second argument is always 0.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(IIf(bCycle2nd, 1, 0), 0)
    ''' <summary>
    ''' Derived from dtBoBizDate with an offset of 1, using the global currency setting as the
    ''' country code, so it changes whenever either of those inputs changes.
    ''' </summary>
    Private dtNextBizDate As Date = FendarenServices.UtilityService.GetWorkDay(dtBoBizDate, 1, sGlobalCountryCode)

    Private dtRollCheckDate As Date = FendarenServices.UtilityService.getRollCheckDate()
    ''' <summary>
    ''' CDate parses this text with the current culture, so the month abbreviation must be
    ''' recognised by that culture, otherwise the control throws while it is being constructed.
    ''' </summary>
    Private dtPurchaseDate As Date = CDate("01-JAN-3000")

    '''''''''''''''''''''''''''
    'Mulitlingual
    Dim bWSFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    Dim bNew As Boolean = True
    Dim bLoad As Boolean = False
    ''' <summary>
    ''' These caption and message strings stay empty until ApplyUTText runs in the constructor, so
    ''' any code that reads them earlier gets blank text.
    ''' </summary>
    Dim strProcessing As String = ""
    Dim strLoading As String = ""
    Dim strReady As String = ""
    Dim StrModeSave As String = ""
    Dim StrModeUpdate As String = ""
    Dim StrTranTypeEdit As String = ""
    Dim StrTranTypeNew As String = ""
    Dim StrMsgSave As String = ""
    Dim StrMsgSuccessful As String = ""
    Dim strFailCreateStockSecurity As String = ""
    Dim strMsgDataValidationFail As String = ""
    Dim strMsgHdrDataValidationFail As String = ""
    Dim StrCmbTrnTypeItem0 As String = ""
    Dim StrCmbTrnTypeItem1 As String = ""
    ''' <summary>
    ''' The validation arrays stay Nothing until the constructor reaches its last steps; an
    ''' exception thrown earlier in the constructor and swallowed by the policy leaves them unset.
    ''' </summary>
    Dim objValidate As Object()
    Dim objValidateClose As Object()
    Dim objValidateWS As Object()
    Dim objValidateWSClose As Object()
    Dim objClose As Object()

    ''' <summary>
    ''' Copies localized text from MYLanguage onto captions and tooltips, and caches message strings
    ''' in fields for later use; bWSFlag switches the fund and price wording between its two sets.
    ''' </summary>
    Private Sub ApplyUTText()
        'UC 1
        GcCcyFwdBO.Text = MYLanguage.Hdr_CurrencyForwardBO
        gcRelatedInfo.Text = MYLanguage.Hdr_RelatedInformation
        chkAutoSettle.Text = MYLanguage.Stt_AutoSettle

        'UC 4
        btnSave.Text = MYLanguage.Btn_Save
        btnNew.Text = MYLanguage.Btn_New
        btnEdit.Text = MYLanguage.Btn_Edit
        btnReverse.Text = MYLanguage.Btn_ReverseS
        btnListHolding.Text = MYLanguage.Btn_Holding
        gcRevDetails.Text = MYLanguage.Hdr_ReversalInformation
        gcReferencePrice.Text = MYLanguage.Hdr_RefForwardDetails
        ' Status and message texts are stored in fields rather than on controls, so they follow
        ' the language that was active when the control was built.
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strProcessing = MYLanguage.Str_Processing
        StrModeSave = MYLanguage.Str_ModeSave
        StrModeUpdate = MYLanguage.Str_ModeUpdate
        StrMsgSave = MYLanguage.Str_RecordSaved
        StrMsgSuccessful = MYLanguage.Str_Successful
        StrTranTypeEdit = MYLanguage.Hdr_EditTransaction
        StrTranTypeNew = MYLanguage.Hdr_CreateNewTransaction
        strFailCreateStockSecurity = MYLanguage.Str_FailToCreateStockSecurity
        strMsgDataValidationFail = MYLanguage.Str_MsgDataValidationFail
        strMsgHdrDataValidationFail = MYLanguage.Str_MsgHdrDataValidationFail
        ' Item 0 reuses the same text as StrTranTypeNew. LoadDataToComponenet adds both item
        ' strings to cmbTrnType, so this method must run first, or the combo gets two empty items.
        StrCmbTrnTypeItem0 = MYLanguage.Hdr_CreateNewTransaction
        StrCmbTrnTypeItem1 = MYLanguage.Str_CmbTrnTypeItem1

        If bWSFlag Then
            lblFundCode.Text = MYLanguage.Lbl_ClientCode
        Else
            lblFundCode.Text = MYLanguage.Lbl_FundCode
        End If
        lblTrnType.Text = MYLanguage.Lbl_TranType
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        lblFixDate.Text = MYLanguage.Lbl_FixDate
        lblCounterParty.Text = MYLanguage.Lbl_CounterParty
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        lblHedgeCurr.Text = MYLanguage.Lbl_HedgeCurr
        lblSettledCurr.Text = MYLanguage.Lbl_SettlementCurrency
        lblFaceValue.Text = MYLanguage.Lbl_FaceValue
        lblSettledAmt.Text = MYLanguage.Lbl_SettlementAmount
        lblFwdPointClient.Text = MYLanguage.Lbl_FwdPointClient
        lblWSProfit.Text = MYLanguage.Lbl_Profit
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblFwdPointBnk.Text = MYLanguage.Lbl_FwdPointBank
        lblDealer.Text = MYLanguage.Lbl_Dealer
        lblDealNo.Text = MYLanguage.Lbl_DealID
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblClientRegion.Text = MYLanguage.Lbl_ClientRegion
        lblClientType.Text = MYLanguage.Lbl_ClientType
        lblRevAccDate.Text = MYLanguage.Lbl_AccountingDate
        lblRevDate.Text = MYLanguage.Lbl_ReversalDate
        lblHedgeTagKey.Text = MYLanguage.Lbl_HedgeKey
        lblVetoPass.Text = MYLanguage.Lbl_VetoPass

        ' These captions are fixed English text and do not follow the MYLanguage setting.
        lblRefNo.Text = "Reference No.:"
        lblValCode.Text = MYLanguage.Lbl_ValuationCode
        chkValCode.Text = "Set as Val. Code"
        chkDeliverFX.Text = "Deliver FX"

        lblOpenRefNo.Text = "Open Ref. No.:"
        lblRefSettleAmt.Text = "Ref. Amount:"
        lblCloseRefSettAmt.Text = "Close Ref. Amount:"

        ' lblSettledAmt was already set above and is overwritten in both branches here. Only the
        ' WS branch relabels the wholesale price and proceeds fields, so in non-WS mode those keep
        ' their designer text.
        If bWSFlag Then
            lblListWSPrice.Text = MYLanguage.Lbl_WSFWDRefPrice
            lblExRateBnk.Text = MYLanguage.Lbl_WSFwdPrice
            lblSettleBank.Text = MYLanguage.Lbl_WSNetProceed

            lblListRefPrice.Text = MYLanguage.Lbl_ClientFWDRefPrice
            lblExRateClient.Text = MYLanguage.Lbl_ClientFWDPrice
            lblSettledAmt.Text = MYLanguage.Lbl_ClientNetProceed
        Else
            lblListRefPrice.Text = MYLanguage.Lbl_FwdRefPrice
            lblExRateClient.Text = MYLanguage.Lbl_FwdPrice
            lblSettledAmt.Text = MYLanguage.Lbl_NetProceed
        End If

        'label superTip configuration
        Me.cmbTrnType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CshTransactionType, MYLanguage.Stc_CshTransactionType)
        Me.chkAutoSettle.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AutoSettle, MYLanguage.Stc_AutoSettle)
        Me.chkOvrRefPrice.SuperTip = ModClientUtility.GetSuperTips("Overwrite Reference Price", "Check here to Overwrite Reference Price")

        Me.btnNew.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_NewTransaction, MYLanguage.Stc_NewTransaction)
        Me.btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_ClickSaveTrn)
        Me.btnEdit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_EditTransaction)
        Me.btnReverse.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
        Me.btnListHolding.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_HoldingList, MYLanguage.Stc_HoldingList)

        Me.rgOpenClose.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_OpenClose, MYLanguage.Stc_OpenClose)
        Me.dtpTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        Me.dtpAccDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        Me.dtpSpotDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        Me.dtpMaturityDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        Me.dtpFixDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FixingDate, MYLanguage.Stc_FixingDate)
        Me.cmbFI.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        Me.cmbCurrPair.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
        Me.cmbHedgeCurr.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_HedgeCurr, MYLanguage.Stc_HedgeCurr)
        Me.cmbSettledCurr.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
        Me.CalcFaceValue.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_UnitFaceValue, MYLanguage.Stc_FWDFaceValue)
        ' In WS mode this tooltip is replaced further down by the WS forward-price wording, so
        ' only the non-WS mode keeps this one.
        Me.CalcExRateBnk.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)

        Me.dtpRevAccDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ReverseAccDate, MYLanguage.Stc_ReverseAccDate)
        Me.dtpRevDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ReverseDate, MYLanguage.Stc_ReverseDate)
        Me.txtHedgeTagKey.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_HedgeKey, MYLanguage.Stc_HedgeKey)

        chkValCode.SuperTip = ModClientUtility.GetSuperTips("Set Valuation Code", "Check here to use Reference No. as Valuation Code")
        chkDeliverFX.SuperTip = ModClientUtility.GetSuperTips("FX Delivery", "Check here to create FX transaction")
        txtRefNo.SuperTip = ModClientUtility.GetSuperTips("Reference No.", "Please Enter Reference No. / Contract No.")
        txtValCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ValCode, MYLanguage.Stc_ValCode)

        If bWSFlag Then
            Me.cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ClientCode, MYLanguage.Stc_ClientCode)
            Me.CalcListWSPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WSFwdRefPrice, MYLanguage.Stc_WSFwdRefPrice)
            Me.CalcExRateBnk.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WSFwdPrice, MYLanguage.Stc_WSFwdPrice)
            Me.CalcSettleBnkAmt.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WSSettleAmt, MYLanguage.Stc_WSSettleAmt)

            Me.CalcListRefPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ClientFwdRefPrice, MYLanguage.Stc_ClientFwdRefPrice)
            Me.CalcExRateClient.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ClientFwdPrice, MYLanguage.Stc_ClientFwdPrice)
            Me.CalcSettledAmt.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ClientSettleAmt, MYLanguage.Stc_ClientSettleAmt)
        Else
            Me.cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
            Me.CalcListRefPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FwdRefPrice, MYLanguage.Stc_FwdRefPrice)
            Me.CalcExRateClient.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FwdPrice, MYLanguage.Stc_FwdPrice)
            Me.CalcSettledAmt.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettleAmt, MYLanguage.Stc_SettleAmt)
        End If
    End Sub

    'Multilingual Constructor
    Public Sub New()
        ' Order matters: InitializeComponent creates the controls that ApplyUTText and the
        ' AddHandler calls reference. Any exception skips the remaining steps and goes to the
        ' presentation policy.
        Try
            Me.InitializeComponent()
            Me.ApplyUTText()

            ' All three lookup combos share one pair of handlers, which tell them apart at run
            ' time by control name inside LoadCMB.
            AddHandler Me.cmbFundCode.ButtonPressed, AddressOf Me.cmbControl_ButtonPressed
            AddHandler Me.cmbFundCode.ProcessNewValue, AddressOf Me.cmbControl_ProcessNewValue

            AddHandler Me.cmbFI.ButtonPressed, AddressOf Me.cmbControl_ButtonPressed
            AddHandler Me.cmbFI.ProcessNewValue, AddressOf Me.cmbControl_ProcessNewValue

            AddHandler Me.cmbCurrPair.ButtonPressed, AddressOf Me.cmbControl_ButtonPressed
            AddHandler Me.cmbCurrPair.ProcessNewValue, AddressOf Me.cmbControl_ProcessNewValue

            'TO VALIDATE FIELDS BLANK , ZERO
            objValidate = New Object() {Me.cmbFundCode, Me.dtpTradeDate, Me.dtpAccDate, Me.dtpSpotDate, Me.dtpMaturityDate, Me.dtpFixDate, Me.cmbFI, Me.cmbCurrPair, Me.cmbHedgeCurr, Me.CalcFaceValue, Me.CalcListRefPrice}
            objValidateClose = New Object() {Me.CalcExRateClient}

            objValidateWS = New Object() {Me.cmbFundCode, Me.dtpTradeDate, Me.dtpAccDate, Me.dtpSpotDate, Me.dtpMaturityDate, Me.dtpFixDate, Me.cmbFI, Me.cmbCurrPair, Me.cmbHedgeCurr, Me.CalcFaceValue, Me.CalcListWSPrice, Me.CalcListRefPrice}
            objValidateWSClose = New Object() {Me.CalcExRateBnk}

            ' Holds twenty controls, covering the header, price, amount, remarks and check-box
            ' fields.
            objClose = New Object() {Me.cmbFundCode, Me.dtpTradeDate, Me.dtpAccDate, Me.dtpSpotDate, Me.dtpMaturityDate, Me.dtpFixDate, Me.cmbFI, Me.cmbCurrPair, Me.cmbHedgeCurr, Me.CalcFaceValue, Me.chkAutoSettle, Me.CalcExRateClient, Me.CalcExRateBnk, Me.rtbRemarks, Me.CalcSettledAmt, Me.CalcListRefPrice, Me.CalcListWSPrice, Me.CalcSettleBnkAmt, Me.cmbSettledCurr, Me.chkOvrRefPrice}

        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise construction
            ' completes with whatever steps ran before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Accessed late-bound through Object, so Name and Properties are resolved at run time. A null
    ''' or empty Name gives Len 0 and falls back to Properties.Name. Names are matched
    ''' case-insensitively, and an unknown name loads nothing. For example, typing "USD" into
    ''' cmbCurrPair calls QuickCMBLoad with "CURRENCYPAIRSDF", the combo and "USD".
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim strName As String = v_ObjCmb.name
            If Len(strName) = 0 Then strName = v_ObjCmb.properties.name

            Select Case UCase(strName)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFI"
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRPAIR"
                    ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The dropdown button reloads the list with no key before showing the popup, so the list is
    ''' refreshed each time it opens. The plus button acts only for cmbCurrPair, opening a modal
    ''' form; a pair added there appears on the next dropdown press, because nothing reloads the
    ''' list when the form closes.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case UCase(sender.name)
                    Case "CMBCURRPAIR"
                        Using frmCurrencyPairSdf As New FormCurrencyPairSdf
                            frmCurrencyPairSdf.ShowDialog()
                        End Using
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text is not in the current list. In VB, comparing with Nothing treats an
    ''' empty string as equal, so empty text is skipped. Otherwise the text is used as the lookup
    ''' key and the popup is shown; e.Handled is left unchanged.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Data setup runs before Init, so Init sees empty combo sources and filled transaction types.
    ''' </summary>
    Private Sub UcRPCurrencyForwardBO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            LoadDataToComponenet()
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the data sources makes the lookup combos start empty until the user opens them.
    ''' Clearing Items before the two Adds keeps repeated calls from duplicating the
    ''' transaction-type entries. The dealer field is always reset to the current user's ID.
    ''' </summary>
    Public Sub LoadDataToComponenet()
        Try
            cmbFundCode.Properties.DataSource = Nothing
            cmbFI.Properties.DataSource = Nothing
            cmbCurrPair.Properties.DataSource = Nothing

            txtDealer.Text = SecurityManager.CurrentUser.U_ID

            cmbTrnType.Properties.Items.Clear()
            cmbTrnType.Properties.Items.Add(StrCmbTrnTypeItem0)
            cmbTrnType.Properties.Items.Add(StrCmbTrnTypeItem1)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
