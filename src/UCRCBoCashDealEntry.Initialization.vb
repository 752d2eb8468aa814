' Sets up and resets a localized entry form for cash placements. Field initializers read business
' dates and company settings once per instance. The constructor then applies text, attaches the
' four lookup combos to two shared handlers, subscribes to a service completion event and gathers
' the controls to validate. Load adds the fixed combo items and calls Init, which returns every
' field to its default. The New button and each successful completion call Init as well. Lookup
' data loads on demand: a button press or typed value goes through LoadCMB, which chooses a source
' from the control's name.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.MVVM.Services
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class UCRCBoCashDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so these service
    ''' calls happen as soon as the control is created. Their values stay fixed for the life of the
    ''' instance.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim sGlobalCountryCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' Uses dtBoBizDate, which is already set because it is declared above. Init uses this value as
    ''' the default maturity date and accounting maturity date.
    ''' </summary>
    Dim dtNextBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(dtBoBizDate, 1)
    ''' <summary>
    ''' Both flags start True, meaning no success message is pending. RollingCompleted shows a
    ''' message only for a flag that is False, then sets that flag back to True.
    ''' </summary>
    Dim bCompleted As Boolean = True
    Dim bReverseCompleted As Boolean = True
    Dim sRole As String = ModClientUtility.CheckUserRole("Administrator")

    ''' <summary>
    ''' Cleared by every Init, so a new entry never inherits values from the previous transaction.
    ''' </summary>
    Dim sStockCode As String = ""
    Dim sShortCP As String = ""

    ' localization items
    Private StrMsgCashDealEntryLoading As String = ""
    Private StrMsgCashDealEntryLoadingReady As String = ""
    ''' <summary>
    ''' These item texts stay empty until ApplyUIText runs. Load adds them to the combos, so
    ''' ApplyUIText must run before Load or the combos get blank items.
    ''' </summary>
    Private StrCmbTrnTypeItem0 As String = ""
    Private StrCmbTrnTypeItem1 As String = ""
    Private StrCmdTranCode0 As String = ""
    Private StrCmdTranCode1 As String = ""
    Private StrCmdCshValuation0 As String = ""
    Private StrCmdCshValuation1 As String = ""

    Private StrMsgSave As String = ""
    Private StrMsgReverse As String = ""
    Private StrMsgSuccessful As String = ""
    Private StrModeSave As String = ""
    Private StrModeUpdate As String = ""
    Private strMsgEmptyFundCode As String = ""
    Private strMsgHdrEmptyFundCode As String = ""
    Private strMsgEmptySettlementCurrency As String = ""
    Private strMsgHdrEmptySettlementCurrency As String = ""
    Private strMsgCashDealEntryLoadingBankList As String = ""
    Private strMsgHdrSecurityCodeNotFound As String = ""
    Private strMsgSecurityCodeNotFound As String = ""
    Private strRecordNotFound As String = ""
    Private strMsgHdrInvalidDate As String = ""
    Private strMsgInvalidDate As String = ""
    Private strMsgHdrCashInvalidWorkingDate As String = ""
    Private strMsgCashInvalidWorkingDate As String = ""
    Private strReady As String = ""
    Private strProcessing As String = ""
    Private strMsgDataValidationFail As String = ""
    Private strMsgHdrDataValidationFail As String = ""
    Private strMsgInvalidTrnID As String = ""
    Private strMsgHdrInvalidTrnID As String = ""
    Private strMsgNoBackDatePlacement As String = ""
    Private strMsgNoBackDateMaturedPlacement As String = ""
    Private StrLUCBankAccount As String = ""
    Private StrLUCCounterParty As String = ""
    Private StrLUCPaymentEntity As String = ""
    Private StrLUCCurrencyCode As String = ""
    Private StrLUCCurrencyName As String = ""
    ''' <summary>
    ''' Read once at construction. When True, ApplyUIText swaps the interest label and tooltips for
    ''' their profit wording.
    ''' </summary>
    Private bIslamicGlobalFlag As Boolean = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")
    Private iCshValuationMethod As Integer = 1  'cash valuation method, default 1
    ''' <summary>
    ''' Fills labels, buttons, tooltips and the message strings used by the other handlers from
    ''' MYLanguage. It runs from the constructor and again on every Init, so any text changed at
    ''' runtime is overwritten on reset. The BA label, the Proceed label and the Sell BA button keep
    ''' fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        lblTransactionType.Text = MYLanguage.Lbl_TransactionType
        lblFund.Text = MYLanguage.Lbl_FundCode
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblTransactionCode.Text = MYLanguage.Lbl_TransactionCode
        lblCshAccruedValuationMethod.Text = MYLanguage.Lbl_CshAccruedValuationMethod
        lblFI.Text = MYLanguage.Lbl_FinancialInstitution
        lblMMPlacementType.Text = MYLanguage.Lbl_MMPlacementType
        lblSourceBankAccount.Text = MYLanguage.Lbl_SourceBankAccount
        lblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        lblInterestReceived.Text = MYLanguage.Lbl_InterestReceived
        lblSettlementCurrency.Text = MYLanguage.Lbl_SettlementCurrency
        lblPlacementAmount.Text = MYLanguage.Lbl_PlacementAmount
        lblRate.Text = MYLanguage.Lbl_RateDisplay
        lblCustodianCode.Text = MYLanguage.Lbl_CustodianCode
        lblCustodianFee.Text = MYLanguage.Lbl_CustodianFee
        lblOmnibus.Text = MYLanguage.Lbl_OmnibusGroup
        lblAccTrade.Text = MYLanguage.Lbl_AccTradeDate
        lblAccMature.Text = MYLanguage.Lbl_AccMatureDate
        lblBACode.Text = "BA Number"
        lblPaidAmount.Text = "Proceed"
        chkOverWriteAccDate.Text = MYLanguage.Stt_RRBackDatedPlacement
        chkAutoSettleMaturity.Text = MYLanguage.Str_AutoSettle
        chkOmnibus.Text = MYLanguage.Str_Omnibus
        gcOrderInfo.Text = MYLanguage.Hdr_PlacementDetails
        btnNew.Text = MYLanguage.Btn_New
        btnSave.Text = MYLanguage.Btn_Save
        btnEdit.Text = MYLanguage.Btn_EditS
        btnReverse.Text = MYLanguage.Btn_ReverseS
        btnSellBA.Text = "Sell BA"
        StrMsgSave = MYLanguage.Str_RecordSaved
        StrMsgReverse = MYLanguage.Str_RecordReversed
        StrMsgSuccessful = MYLanguage.Str_Successful
        StrModeSave = MYLanguage.Str_ModeSave
        StrModeUpdate = MYLanguage.Str_ModeUpdate
        strMsgEmptyFundCode = MYLanguage.Str_MsgEmptyFundCode
        strMsgHdrEmptyFundCode = MYLanguage.Str_MsgHdrEmptyFundCode
        strMsgEmptySettlementCurrency = MYLanguage.Str_MsgEmptySettlementCurrency
        strMsgHdrEmptySettlementCurrency = MYLanguage.Str_MsgHdrEmptySettlementCurrency
        strMsgCashDealEntryLoadingBankList = MYLanguage.Str_MsgCashDealEntryLoadingBankList
        strMsgHdrSecurityCodeNotFound = MYLanguage.Str_MsgHdrSecurityCodeNotFound
        strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound
        strRecordNotFound = MYLanguage.Str_RecordNotFound
        strMsgHdrInvalidDate = MYLanguage.Str_InvalidDate
        strMsgInvalidDate = MYLanguage.Str_MsgInvalidDate
        ' The header and body of the working-date message both take Str_InvalidDate, so the dialog
        ' shows the same text twice.
        strMsgHdrCashInvalidWorkingDate = MYLanguage.Str_InvalidDate
        strMsgCashInvalidWorkingDate = MYLanguage.Str_InvalidDate
        strProcessing = MYLanguage.Str_Processing
        strReady = MYLanguage.Str_Ready
        strMsgDataValidationFail = MYLanguage.Str_MsgDataValidationFail
        strMsgHdrDataValidationFail = MYLanguage.Str_MsgHdrDataValidationFail
        strMsgInvalidTrnID = MYLanguage.Str_MsgInvalidTrnID
        strMsgHdrInvalidTrnID = MYLanguage.Str_Error
        strMsgNoBackDatePlacement = MYLanguage.str_MsgPlaceDateLargerAccPlaceDate
        strMsgNoBackDateMaturedPlacement = MYLanguage.str_MsgMatureDateLargerAccMatureDate
        StrLUCBankAccount = MYLanguage.Str_BankAccount
        StrLUCCounterParty = MYLanguage.Str_CounterParty
        StrLUCPaymentEntity = MYLanguage.Str_LUCPaymentEntity
        StrLUCCurrencyCode = MYLanguage.Str_LUCCurrencyCode
        StrLUCCurrencyName = MYLanguage.Str_LUCCurrencyName
        StrCmbTrnTypeItem0 = MYLanguage.Str_CashRollOrNewPlacementFlag0
        StrCmbTrnTypeItem1 = MYLanguage.Str_CmbTrnTypeItem1
        StrCmdTranCode0 = MYLanguage.Str_CmdTranCode0
        StrCmdTranCode1 = MYLanguage.Str_CmdTranCode1
        StrCmdCshValuation0 = MYLanguage.Str_StrCmdCshValuation0
        StrCmdCshValuation1 = MYLanguage.Str_StrCmdCshValuation1

        chkAutoSettleMaturity.SuperTip = GetSuperTips(MYLanguage.Stt_AutoSettle, MYLanguage.Stc_AutoSettle)
        chkOverWriteAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_OverwriteAccDate, MYLanguage.Stc_OverwriteAccDate)
        btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_NewPlacement, MYLanguage.Stc_NewPlacement)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SavePlacement)
        btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        btnReverse.SuperTip = GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
        cmbTrnType.SuperTip = GetSuperTips(MYLanguage.Stt_CshTransactionType, MYLanguage.Stc_CshTransactionType)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmdTranCode.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionCode, MYLanguage.Stc_TransactionCode)
        cmbCshAccruedValuation.SuperTip = GetSuperTips(MYLanguage.Stt_CshAccruedValuation, MYLanguage.Stc_CshAccruedValuation)
        CmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        cmbMMType.SuperTip = GetSuperTips(MYLanguage.Stt_MMType, MYLanguage.Stc_MMType)
        cmbSourceBankAcc.SuperTip = GetSuperTips(MYLanguage.Stt_SourceBankAcc, MYLanguage.Stc_SourceBankAcc)
        dtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        txtInterestReceived.SuperTip = GetSuperTips(MYLanguage.Stt_InterestReceived, MYLanguage.Stc_InterestReceived)
        cmbSettCur.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
        txtAmount.SuperTip = GetSuperTips(MYLanguage.Stt_Amount, MYLanguage.Stc_Amount)
        calcIntRate.SuperTip = GetSuperTips(MYLanguage.Stt_InterestRate, MYLanguage.Stc_InterestRate)

        ' Placed after the general tooltips so the profit wording overwrites the interest wording
        ' for these three controls. Moving it above them would undo the swap.
        If bIslamicGlobalFlag = True Then
            lblInterestReceived.Text = MYLanguage.Lbl_ProfitReceived
            txtInterestReceived.SuperTip = GetSuperTips(MYLanguage.Stt_ProfitReceived, MYLanguage.Stc_ProfitReceived)
            calcIntRate.SuperTip = GetSuperTips(MYLanguage.Stt_ProfitRate, MYLanguage.Stc_ProfitRate)
        End If
    End Sub
    Public Sub New()
        Try
            InitializeComponent()
            ' Runs before the Load event, so the combo item strings are filled by the time Load
            ' adds them.
            ApplyUIText()

            ' The four lookups share two handlers. LoadCMB tells them apart by control name, so
            ' renaming a control stops its data from loading.
            AddHandler CmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbMMType.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbMMType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbSettCur.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbSettCur.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            ' Completion of ReverseCashMultiple on the shared service calls RollingCompleted on
            ' this instance, whichever screen started the request.
            AddHandler FendarenServiceRef.FendarenServices.CashService.ReverseCashMultipleEventCompleted, AddressOf Me.RollingCompleted

            ' Eleven input controls, including both date pickers. Remarks and the custodian fields
            ' are not in the list.
            objValidate = New Object() {calcIntRate, CmbFI, cmbFundCode, cmbMMType, cmbSettCur, cmbSourceBankAcc, CmdTranCode, cmbCshAccruedValuation, txtAmount, dtTradeDate, dtMaturityDate}

        Catch ex As Exception 'throw exception
            ' HandleException returns whether the policy asks for a rethrow. A bare Throw rethrows
            ' the same exception with its stack trace intact.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Handles completion of a save or a reversal. On success it shows whichever messages are
    ''' pending, resetting the form after each. On failure it unlocks the screen before raising the error.
    ''' </summary>
    Public Sub RollingCompleted(sender As Object, R As AsyncCompletedEventArgs)
        Try
            If R.Error Is Nothing Then
                ' The form is reset only for a message that was pending on this control, so a
                ' completion raised for another screen leaves the entries being typed here.
                If bCompleted = False Then
                    MessageBox.Show(StrMsgSave, StrMsgSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Init()
                End If
                ' Set even when it was already True, so a second completion does not repeat the
                ' save message.
                bCompleted = True

                If bReverseCompleted = False Then
                    MessageBox.Show(StrMsgReverse, StrMsgSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    ' If both flags were False, both messages appear, one after the other.
                    Init()
                End If
                bReverseCompleted = True

            Else
                ' The wait form is hidden and the main form re-enabled only if the wait form is
                ' showing, so an error arriving when nothing is locked changes nothing on screen.
                If FormWait.Visible Then
                    FormWait.Visible = False
                    FormMainInstance.SetEnableValue(True)
                End If

                ' Only the error's text is carried over, so the original exception type is lost.
                ' The outer catch then passes this new exception to the policy.
                Throw New Exception(R.Error.ToString())
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Passes v_sKey through to QuickCMBLoad as a search key; with no key the full list for that
    ''' source is requested. A control whose name matches no case, such as cmbSourceBankAcc, loads
    ''' nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        ' UCase makes the name match case-insensitive, so cmbFI and CmbFI both reach the CMBFI
        ' case.
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            Case "CMBMMTYPE"
                ' The filter drops every type code that starts with C, and the N/A code.
                QuickCMBLoad("CSHTYPESDF", v_ObjCmb, v_sKey, "qCshType not like 'C%' And qCshType <> 'N/A'", Nothing, Nothing, Nothing, 0, 0)
            Case "CMBFI"
                QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            Case "CMBSETTCUR"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub
    ''' <summary>
    ''' sender is late bound, so LoadCMB and ShowPopup are resolved on the actual LookUpEdit at run
    ''' time.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Kind 1 takes the first branch, and every other kind except 4 takes the second, so
            ' only kind 4 skips the reload. For example, pressing a kind 4 button neither loads
            ' data nor opens the popup.
            If e.Button.Kind = CType(1, ButtonPredefines) Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind <> CType(4, ButtonPredefines) Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception 'throw exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In Visual Basic a string compared with Nothing is treated as an empty string, so
            ' empty text skips the reload. Non-empty typed text becomes the key passed to LoadCMB.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception 'throw exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub UCRCBoCashDealEntry_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Clearing first means the items are never duplicated if this handler runs again.
            cmbTrnType.Properties.Items.Clear()
            CmdTranCode.Properties.Items.Clear()
            cmbCshAccruedValuation.Properties.Items.Clear()

            ' Item order sets the indexes, so StrCmbTrnTypeItem0 is index 0, the item Init
            ' selects.
            cmbTrnType.Properties.Items.Add(StrCmbTrnTypeItem0)
            cmbTrnType.Properties.Items.Add(StrCmbTrnTypeItem1)

            CmdTranCode.Properties.Items.Add(StrCmdTranCode0)
            CmdTranCode.Properties.Items.Add(StrCmdTranCode1)
            ' These two items are fixed English text and stay the same whatever the language.
            CmdTranCode.Properties.Items.Add("BA - Banker Acceptance")
            CmdTranCode.Properties.Items.Add("RD - Overdraft")

            cmbCshAccruedValuation.Properties.Items.Add(StrCmdCshValuation0)
            cmbCshAccruedValuation.Properties.Items.Add(StrCmdCshValuation1)

            ' Called after the items are added, so the index 0 that Init selects refers to an
            ' existing item.
            Init()

        Catch ex As Exception 'throw exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Public reset used by Load, the New button and successful completions. It returns every input
    ''' to its default and puts the buttons back into save mode.
    ''' </summary>
    Public Sub Init()
        Try
            ' Re-applies all text first, which also restores any label or message string changed
            ' while editing.
            ApplyUIText()
            dtTradeDate.DateTime = dtBoBizDate
            dtMaturityDate.DateTime = dtNextBizDate
            ' The transaction type is forced to the first item and locked, so the user cannot
            ' change it after a reset.
            cmbTrnType.SelectedIndex = 0
            cmbTrnType.Enabled = False
            cmbFundCode.Text = ""
            ' Text and EditValue are both cleared so the lookup shows nothing and holds no
            ' leftover key.
            cmbFundCode.EditValue = ""
            CmdTranCode.Text = ""
            CmdTranCode.EditValue = ""
            cmbCshAccruedValuation.Text = ""
            cmbCshAccruedValuation.EditValue = ""
            cmbMMType.Text = ""
            cmbMMType.EditValue = ""
            CmbFI.Text = ""
            CmbFI.EditValue = ""
            cmbSettCur.Text = ""
            cmbSettCur.EditValue = ""
            ' The rate resets to 0 and the amount to blank, while the trade and maturity dates
            ' return to the two dates read at construction.
            calcIntRate.Value = 0
            txtAmount.Text = ""
            dtTradeDate.DateTime = dtBoBizDate
            dtMaturityDate.DateTime = dtNextBizDate
            cmbSourceBankAcc.Text = ""
            cmbSourceBankAcc.EditValue = ""
            rtbRemarks.Text = ""
            txtCustodianCode.Text = ""
            txtCustodianFee.Text = ""
            txtOmnibus.Text = ""
            ' Disabled to match chkOmnibus, which is unchecked below.
            txtOmnibus.Enabled = False
            cmbCshAccruedValuation.Text = ""
            cmbCshAccruedValuation.EditValue = ""
            ' Accounting dates copy the default trade and maturity dates. They stay disabled,
            ' matching the overwrite box that is unchecked just after.
            dtAccDatePlace.DateTime = dtBoBizDate
            dtAccDatePlace.Enabled = False
            chkOverWriteAccDate.EditValue = False
            dtAccDateMature.DateTime = dtNextBizDate
            dtAccDateMature.Enabled = False
            ' Auto-settle at maturity is checked by default on each reset.
            chkAutoSettleMaturity.EditValue = True
            chkOmnibus.EditValue = False
            txtInterestReceived.Text = "0"
            ' Interest received shows 0 and is read-only, with a grey background marking it as not
            ' editable.
            txtInterestReceived.Enabled = False
            txtInterestReceived.BackColor = Color.WhiteSmoke

            ' The BA number and proceeds fields are hidden on every reset.
            lblBACode.Visible = False
            teBACode.Visible = False
            lblPaidAmount.Visible = False
            tePaidAmount.Visible = False
            teBACode.Text = ""
            ' The integer 0 is converted to the string "0" when assigned to Text.
            tePaidAmount.Text = 0

            ' Edit stays on and Reverse is off until a record is loaded. The Save button returns
            ' to its save-mode caption.
            btnEdit.Enabled = True
            btnReverse.Enabled = False
            btnSave.Text = StrModeSave
            sStockCode = ""
            sShortCP = ""
            ' Clearing the transaction ID means the next save starts a new record rather than
            ' referring to the last one.
            txtTrnID.Text = ""

            ' Runs after every field is reset, so no error marker from the previous entry remains
            ' on screen.
            RemoveControlError()
        Catch ex As Exception 'throw exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' A new entry is simply a full reset through Init; nothing else is cleared here.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try

            Init()

        Catch ex As Exception 'throw exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
