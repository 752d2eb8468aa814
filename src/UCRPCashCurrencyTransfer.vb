' A DevExpress user control that records a cash transfer between a local and a foreign currency
' leg of one fund and submits both legs in a single CapitalService.CurrencyTransactionDriver call.
' The constructor applies translated texts and wires the lookup combos. Load then fills the cycle
' list and Init resets every field, and both btnNew and a successful save call Init again.
' Choosing a fund caches its payment entities in sEntityPayment and sEntityPaymentFor, and the
' bank-account lookups filter by them. Picking both currencies fetches an exchange rate, and
' edit-change handlers keep the foreign amount, wholesale settled value and profit derived from
' it. Every Try block passes exceptions to ExceptionPolicy.HandleException with
' "PresentationPolicy" and rethrows only when that returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFAccounting

Public Class UCRPCashCurrencyTransfer

    ''' <summary>
    ''' Sets every caption, radio item description, message string and SuperTip from MYLanguage. The
    ''' constructor calls it right after InitializeComponent, because the controls must exist first.
    ''' The message fields filled here are later used as MsgBox and MessageBox texts and titles, so
    ''' they hold text only after this has run.
    ''' </summary>
    Private Sub ApplyUIText()
        'Form Header
        Me.Text = MYLanguage.Str_HeaderCurrencyTransfer
        'Label
        lblCycle.Text = MYLanguage.Lbl_Cycle
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblCurrencyCode.Text = MYLanguage.Lbl_CurrencyCode
        lblFI.Text = MYLanguage.Lbl_FinancialInstitution
        lblBankAcc.Text = MYLanguage.Lbl_BankAccountNo
        lblAmount.Text = MYLanguage.Lbl_TransactionAmount
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        chkAutoSettle.Text = MYLanguage.Str_AutoSettleForTransfer
        lblCurrencyCodeFor.Text = MYLanguage.Lbl_CurrencyCode
        lblFIFor.Text = MYLanguage.Lbl_FinancialInstitution
        lblBankAccFor.Text = MYLanguage.Lbl_BankAccountNo
        lblExchRateFor.Text = MYLanguage.Lbl_ExchangeRate
        lblAmountFor.Text = MYLanguage.Lbl_TransactionAmount
        chkAutoSettleFor.Text = MYLanguage.Str_AutoSettleForTransfer
        lblWSExchRate.Text = MYLanguage.Lbl_WSExchRate
        lblWSSettleValue.Text = MYLanguage.Lbl_WSSettledValue
        lblWSProfit.Text = MYLanguage.Lbl_WholeSaleProfit
        lblWholeSaleDetails.Text = MYLanguage.Lbl_WholeSaleDetails


        'Button
        btnNew.Text = MYLanguage.Btn_New
        btnSave.Text = MYLanguage.Btn_Save

        'Radio Group
        rgTransfer.Properties.Items.Item(0).Description = MYLanguage.Str_Injection
        rgTransfer.Properties.Items.Item(1).Description = MYLanguage.Str_Withdrawal
        rgTransferFor.Properties.Items.Item(0).Description = MYLanguage.Str_Injection
        rgTransferFor.Properties.Items.Item(1).Description = MYLanguage.Str_Withdrawal
        'String 
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strSelectFundtoProceed = MYLanguage.Str_SelectFundtoProceed
        strReady = MYLanguage.Str_Ready
        strMsgHdrDataValidationFail = MYLanguage.Str_MsgHdrDataValidationFail
        strValidationFail = MYLanguage.Str_ValidationFail
        strErrInExeCapModule = MYLanguage.Str_ErrInExeCapModule
        strMsgSave = MYLanguage.Str_RecordSaved
        strModeSave = MYLanguage.Str_ModeSave

        'SuperToolTips
        btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_New, MYLanguage.Stc_New)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        rgTransfer.SuperTip = GetSuperTips(MYLanguage.Stt_BankChargesTranType, MYLanguage.Stc_CurrencyTransferType)
        rgTransferFor.SuperTip = GetSuperTips(MYLanguage.Stt_BankChargesTranType, MYLanguage.Stc_CurrencyTransferType)
        cmbCycle.SuperTip = GetSuperTips(MYLanguage.Stt_Cycle, MYLanguage.Stc_Cycle)
        dtpTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbCurrencyCode.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_CurrencyCode)
        cmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        txtBankAccNo.SuperTip = GetSuperTips(MYLanguage.Stt_BankAccNo, MYLanguage.Stc_BankAccNo)
        CalcAmount.SuperTip = GetSuperTips(MYLanguage.Stt_AmountTransfer, MYLanguage.Stc_AmountTransfer)
        cmbCurrencyCodeFor.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_CurrencyCode)
        cmbFIFor.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        txtBankAccNoFor.SuperTip = GetSuperTips(MYLanguage.Stt_BankAccNo, MYLanguage.Stc_BankAccNo)
        calcExchgRateFor.SuperTip = GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)
        CalcAmountFor.SuperTip = GetSuperTips(MYLanguage.Stt_AmountTransferForeign, MYLanguage.Stc_AmountTransferForeign)
        CalcWSExchgRate.SuperTip = GetSuperTips(MYLanguage.Stt_WSExchaneRate, MYLanguage.Stc_WSExchaneRate)
        CalcWSSettleValue.SuperTip = GetSuperTips(MYLanguage.Stt_WSSettledValue, MYLanguage.Stc_WSSettledValueWithProfit)
        CalcWSProfit.SuperTip = GetSuperTips(MYLanguage.Stt_WSProfit, MYLanguage.Stc_WSProfit)
    End Sub
#Region "Variable Declaration"
    ''' <summary>
    ''' Payment entity of the selected fund for the local leg, filled by getPaymentEntity. An empty
    ''' string means it has not been loaded yet, and several lookups check for that before querying
    ''' bank accounts.
    ''' </summary>
    Dim sEntityPayment As String = ""
    Private sStockCode As String
    Private iCycle As Integer
    ''' <summary>
    ''' Business dates for cycles 0 and 1 are fetched from UtilityService once, when the instance is
    ''' created, because field initializers run before the constructor body.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtBoBizDateCycle2 As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
    ''' <summary>
    ''' Company settings are read once per instance. The wholesale flag decides whether the
    ''' wholesale panel is shown and which foreign settled value is saved. The second-cycle flag
    ''' decides whether the cycle can be chosen. CBool throws if a setting's text cannot be
    ''' converted to Boolean, and that would happen while the control is being constructed.
    ''' </summary>
    Dim bWSFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag"))
    Dim bCycle2 As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("Cycle2nd"))
    Dim sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    Dim sPaymentEntityType = FendarenServices.UtilityService.GetCompanySetting("PaymentEntity")
    ''' <summary>
    ''' Payment entity for the foreign leg, filled together with sEntityPayment from the same fund
    ''' row.
    ''' </summary>
    Dim sEntityPaymentFor As String = ""
    'Thread String
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strSelectFundtoProceed As String = ""
    Public strError As String = ""
    Public strMsgHdrDataValidationFail As String = ""
    Public strValidationFail As String = ""
    Public strMsgSave As String = ""
    Public strModeSave As String = ""
    Public strErrInExeCapModule As String = ""
    ''' <summary>
    ''' Holds the rate found by the direct source-to-target lookup in cmbControl_ExchgRate, before
    ''' any reverse lookup. It stays 0 when that direct lookup finds nothing.
    ''' </summary>
    Public dbGlobalExchgRate As Double = 0
#End Region

#Region "LoadCMB"
    ''' <summary>
    ''' Runs ApplyUIText after InitializeComponent so the designer controls exist. It then attaches
    ''' the shared lookup handlers to the cycle, fund and both currency combos. The local amount and
    ''' foreign rate editors also get cmbControl_EditValueChanged, on top of the Handles clause of
    ''' calcExchgRateFor_EditValueChanged for the same events, so both handlers run on each change.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            'Add  Translation text
            ApplyUIText()
            AddHandler Me.cmbCycle.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler Me.cmbCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler Me.cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler Me.cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler Me.cmbCurrencyCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler Me.cmbCurrencyCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler Me.cmbCurrencyCodeFor.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler Me.cmbCurrencyCodeFor.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler Me.CalcAmount.EditValueChanged, AddressOf cmbControl_EditValueChanged
            AddHandler Me.calcExchgRateFor.EditValueChanged, AddressOf cmbControl_EditValueChanged
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' 	This sub is to load variable combobox,need ensure dogui.properties.
    '''     DisplayMember = qFundCode, .properties.ValueMember=qFundCode
    ''' 	.properties.DataSource = FUNDSDF 
    ''' </summary>
    ''' <param name="v_sKey"></param>
    ''' <remarks></remarks>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCmbName As String
            sCmbName = v_ObjCmb.name
            If Len(sCmbName) = 0 Then
                sCmbName = v_ObjCmb.properties.name
            End If
            Select Case UCase(sCmbName)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey)
                Case "CMBCURRENCYCODE", "CMBCURRENCYCODEFOR"
                    QuickCMBLoad("CURSTOCKSDF", v_ObjCmb, v_sKey, , "qStockCode|StockName", "Stock ID |Stock Name")
                Case "CMBCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, , , , , , 1)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the cycle, fund and currency combos. Every button kind except Delete reloads that
    ''' combo's list and opens its popup, so the data is refreshed on each press. Delete does
    ''' nothing here.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When the user types a value not in the list, the typed text becomes the filter key for
    ''' LoadCMB and the popup opens on the filtered rows. Empty text is ignored.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If Not sender.Text = Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region
#Region "LoadDataToComponent  and Init Components"
    ''' <summary>
    ''' Loads the cycle list before Init, because Init selects a cycle by index and reads that
    ''' cycle's business date.
    ''' </summary>
    Private Sub UCRPCashCurrencyTransfer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadDataToComponent()
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub LoadDataToComponent()
        Try
            ' Clears the old data sources first. Only the cycle list is reloaded here; the fund
            ' and currency lists are filled on demand by the button and new-value handlers.
            Me.cmbCycle.Properties.DataSource = Nothing
            Me.cmbCurrencyCode.Properties.DataSource = Nothing
            Me.cmbFundCode.Properties.DataSource = Nothing
            ModClientUtility.QuickCMBLoad("STOCKCYCLE", cmbCycle, , , , , , , 1)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' This sub is used to initialize components.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Init()
        Try
            ' Without a second cycle the combo is fixed on index 0 and disabled; otherwise index 1
            ' is preselected. Both dates then take the business date of whichever index is
            ' selected, and iCycle is taken again from the combo's ItemIndex.
            If bCycle2 = False Then
                Me.cmbCycle.ItemIndex = 0
                Me.cmbCycle.Enabled = False
                iCycle = 0
            Else
                Me.cmbCycle.ItemIndex = 1
                iCycle = 1
            End If
            dtpTradeDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(Me.cmbCycle.ItemIndex, 0)
            dtpSettleDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(Me.cmbCycle.ItemIndex, 0)
            iCycle = Me.cmbCycle.ItemIndex
            ' The local leg starts as an injection with a plus sign and the foreign leg as a
            ' withdrawal with a minus sign, which is the pairing ValidateEntry accepts for index
            ' 0.
            rgTransfer.SelectedIndex = 0
            txtSign.Text = "+"
            cmbFundCode.EditValue = ""
            cmbCurrencyCode.EditValue = ""
            cmbFI.EditValue = ""
            txtBankAccNo.Text = ""
            CalcAmount.EditValue = 0
            rtbRemarks.Text = ""
            chkAutoSettle.CheckState = CheckState.Checked
            rgTransferFor.SelectedIndex = 1
            txtSignFor.Text = "-"
            cmbCurrencyCodeFor.EditValue = ""
            cmbFIFor.EditValue = ""
            txtBankAccNoFor.Text = ""
            CalcAmountFor.EditValue = 0
            calcExchgRateFor.Value = 0
            chkAutoSettleFor.CheckState = CheckState.Checked
            ' Loss indicators start hidden. The profit handlers show them once the wholesale
            ' profit drops below zero.
            picError.Visible = False
            lblLoss.Visible = False
            ' The wholesale panel, its labels and its editors are shown only when the company
            ' wholesale flag is set. In both branches the three wholesale values are reset to 0,
            ' so old figures are not carried into the next save.
            If bWSFlag = True Then
                PCWSDetails.Visible = True
                lblWholeSaleDetails.Visible = True
                lblWSExchRate.Visible = True
                lblWSSettleValue.Visible = True
                lblWSProfit.Visible = True
                CalcWSExchgRate.Visible = True
                CalcWSSettleValue.Visible = True
                txtWSSignFor.Visible = True
                CalcWSProfit.Visible = True
                CalcWSProfit.Value = 0
                CalcWSExchgRate.Value = 0
                CalcWSSettleValue.Value = 0
                txtWSSignFor.Text = "-"
            Else
                PCWSDetails.Visible = False
                lblWholeSaleDetails.Visible = False
                lblWSExchRate.Visible = False
                lblWSSettleValue.Visible = False
                lblWSProfit.Visible = False
                CalcWSExchgRate.Visible = False
                CalcWSSettleValue.Visible = False
                txtWSSignFor.Visible = False
                CalcWSProfit.Visible = False
                CalcWSProfit.Value = 0
                CalcWSExchgRate.Value = 0
                CalcWSSettleValue.Value = 0
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region "LoadFI"
    ''' <summary>
    ''' Fetches the bank accounts matching the bank-code text and both payment entities. It binds
    ''' three columns, displays the counterparty code, keeps the account number as the value and
    ''' opens the popup. When a fund is chosen but the local entity is still empty, it first calls
    ''' getPaymentEntity, which also clears the bank and amount fields. When no rows come back, the
    ''' columns, data source and popup are left as they were.
    ''' </summary>
    Private Sub LoadcmbFI3Col(ByVal v_ObjCtrl As Object, ByVal v_sBankCode As String, ByVal v_sPaymentEntity As String, ByVal v_sPaymentEntityFor As String, ByVal v_sTop As String)
        Try

            If Not cmbFundCode.EditValue = "" Then
                If sEntityPayment = "" Then
                    getPaymentEntity()
                End If
            End If
            Dim dt As dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable
            dt = FendarenServices.SDFAccoutingService.GetBankAccLookupByPaymentEntity(v_sBankCode, v_sPaymentEntity, v_sPaymentEntityFor, v_sTop)
            If dt.Rows.Count > 0 Then
                v_ObjCtrl.Properties.Columns.Clear()
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 100, "Counter Party"))
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qBankAccNo", 200, "Account Number"))
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("PaymentEntity", 150, "Payment Entity"))
                v_ObjCtrl.Properties.DisplayMember = "qCPCode"
                v_ObjCtrl.Properties.ValueMember = "qBankAccNo"
                v_ObjCtrl.Properties.DataSource = dt
                v_ObjCtrl.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Two-column variant used when the company PaymentEntity setting is FUND. The fund code is
    ''' wrapped in % characters (for example, F01 becomes %F01%) and passed as the payment entity,
    ''' and only the counterparty and account number are shown. As in the three-column version, an
    ''' empty result leaves the control unchanged.
    ''' </summary>
    Private Sub LoadcmbFI2Col(ByVal v_ObjCtrl As Object, ByVal v_sBankCode As String, ByVal v_sPaymentEntity As String, ByVal v_sTop As String)
        Try
            If sEntityPayment = "" Then
                getPaymentEntity()
            End If
            v_sPaymentEntity = "%" & v_sPaymentEntity & "%"
            Dim dt As dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable
            ' With no separate "payment entity for", the fund pattern is passed for both.
            dt = FendarenServices.SDFAccoutingService.GetBankAccLookupByPaymentEntity(v_sBankCode, v_sPaymentEntity, v_sPaymentEntity, v_sTop)
            If dt.Rows.Count > 0 Then
                v_ObjCtrl.Properties.Columns.Clear()
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 100, "Counter Party"))
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qBankAccNo", 200, "Account Number"))
                v_ObjCtrl.Properties.DisplayMember = "qCPCode"
                v_ObjCtrl.Properties.ValueMember = "qBankAccNo"
                v_ObjCtrl.Properties.DataSource = dt
                v_ObjCtrl.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Only the ellipsis button opens the account list, and without a fund the user gets the
    ''' select-fund message instead. Missing entities are loaded first. Then "%%" is passed as the
    ''' bank code with an empty last argument, in place of the typed text and "Top" used by the
    ''' new-value handler.
    ''' </summary>
    Private Sub cmbFI_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFI.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                If cmbFundCode.EditValue = "" Then
                    MsgBox(strSelectFundtoProceed, MsgBoxStyle.Critical, strError)
                Else
                    If sEntityPayment = "" Or sEntityPaymentFor = "" Then
                        getPaymentEntity()
                    End If
                    LoadcmbFI3Col(cmbFI, "%%", sEntityPayment, sEntityPaymentFor, "")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Typed text in the bank combo becomes the bank-code filter, and "Top" is passed as the last
    ''' argument. The PaymentEntity setting is fetched from UtilityService again on every call and
    ''' compared upper-cased, so any casing of FUND selects the two-column lookup by fund code. Any
    ''' other value uses the cached local and foreign entities.
    ''' </summary>
    Private Sub cmbFI_ProcessNewValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFI.ProcessNewValue
        Try
            If cmbFundCode.Text <> "" Then
                If cmbFI.Text <> "" Then
                    If FendarenServices.UtilityService.GetCompanySetting("PaymentEntity").ToUpper = "FUND" Then
                        LoadcmbFI2Col(cmbFI, cmbFI.Text.ToString, Trim(cmbFundCode.Text), "Top")
                    Else
                        LoadcmbFI3Col(cmbFI, cmbFI.Text.ToString, sEntityPayment, sEntityPaymentFor, "Top")
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' EditValue is the qBankAccNo value member set by the lookup loaders, so picking a
    ''' counterparty copies its account number into the text box.
    ''' </summary>
    Private Sub cmbFI_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFI.EditValueChanged
        Try
            txtBankAccNo.Text = cmbFI.EditValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as cmbFI_ButtonPressed, but fills the foreign-leg bank combo. Both legs are
    ''' filtered by the same pair of cached entities.
    ''' </summary>
    Private Sub cmbFIFor_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFIFor.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                If cmbFundCode.EditValue = "" Then
                    MsgBox(strSelectFundtoProceed, MsgBoxStyle.Critical, strReady)
                Else
                    If sEntityPayment = "" Or sEntityPaymentFor = "" Then
                        getPaymentEntity()
                    End If
                    LoadcmbFI3Col(cmbFIFor, "%%", sEntityPayment, sEntityPaymentFor, "")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Foreign-leg counterpart of cmbFI_ProcessNewValue, except that the fund check here reads
    ''' EditValue rather than Text.
    ''' </summary>
    Private Sub cmbFIFor_ProcessNewValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFIFor.ProcessNewValue
        Try
            If Not cmbFundCode.EditValue = "" Then
                If cmbFIFor.Text <> "" Then
                    If FendarenServices.UtilityService.GetCompanySetting("PaymentEntity").ToUpper = "FUND" Then
                        LoadcmbFI2Col(cmbFIFor, cmbFIFor.Text.ToString, Trim(cmbFundCode.Text), "Top")
                    Else
                        LoadcmbFI3Col(cmbFIFor, cmbFIFor.Text.ToString, sEntityPayment, sEntityPaymentFor, "Top")
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies the chosen foreign account number, which is the combo's value member, into its text
    ''' box.
    ''' </summary>
    Private Sub cmbFIFor_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFIFor.EditValueChanged
        Try
            txtBankAccNoFor.Text = cmbFIFor.EditValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region "Stock Cycle and Transfer"

    ''' <summary>
    ''' Changing the cycle moves both the trade and settlement dates to that cycle's business date
    ''' and keeps iCycle in step with the selection. The save itself passes cmbCycle.ItemIndex
    ''' directly.
    ''' </summary>
    Private Sub cmbCycle_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCycle.EditValueChanged
        Try
            dtpTradeDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(Me.cmbCycle.ItemIndex, 0)
            dtpSettleDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(Me.cmbCycle.ItemIndex, 0)
            iCycle = Me.cmbCycle.ItemIndex
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the two legs opposite. A local injection (index 0) sets the foreign group to
    ''' withdrawal, with local sign + and foreign sign -. A local withdrawal (index 1) does the
    ''' reverse. The wholesale sign always follows the foreign sign.
    ''' </summary>
    Private Sub rgTransfer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgTransfer.SelectedIndexChanged
        Try
            If rgTransfer.SelectedIndex = 0 Then
                rgTransferFor.SelectedIndex = 1
                txtSign.Text = "+"
                txtSignFor.Text = "-"
                txtWSSignFor.Text = "-"
            End If
            If rgTransfer.SelectedIndex = 1 Then
                rgTransferFor.SelectedIndex = 0
                txtSign.Text = "-"
                txtSignFor.Text = "+"
                txtWSSignFor.Text = "+"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of rgTransfer_SelectedIndexChanged from the foreign side. Choosing foreign injection
    ''' makes the local leg a withdrawal, and the other way round, with the signs set to match.
    ''' </summary>
    Private Sub rgTransferFor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgTransferFor.SelectedIndexChanged
        Try
            If rgTransferFor.SelectedIndex = 0 Then
                rgTransfer.SelectedIndex = 1
                txtWSSignFor.Text = "+"
                txtSignFor.Text = "+"
                txtSign.Text = "-"
            End If
            If rgTransferFor.SelectedIndex = 1 Then
                rgTransfer.SelectedIndex = 0
                txtWSSignFor.Text = "-"
                txtSignFor.Text = "-"
                txtSign.Text = "+"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region "chgment entity "
    ''' <summary>
    ''' Any non-empty fund change reloads the payment entities. That also clears the chosen bank
    ''' accounts and the local amount, because the account lookups are filtered by the fund's
    ''' entities.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            If cmbFundCode.Text <> "" Then
                getPaymentEntity()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first fund row returned for the fund code text and caches its local and foreign
    ''' payment entities. If no row comes back, indexing with (0) throws and the exception goes to
    ''' the policy handler, leaving the cached entities as they were. The bank combos, account
    ''' numbers and local amount are then cleared, so no account tied to another fund's entities
    ''' stays selected.
    ''' </summary>
    Private Sub getPaymentEntity()
        Try
            Dim dt As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAFundSdfRow

            dt = FendarenServices.SDFTranService.GetFundByCode(Me.cmbFundCode.Text)(0)
            sEntityPayment = dt.PaymentEntityLoc
            sEntityPaymentFor = dt.PaymentEntityFor


            'setting the default fund contue to loaf  bankbranch
            Me.cmbFI.Text = ""
            Me.txtBankAccNo.Text = ""
            Me.cmbFIFor.Text = ""
            Me.txtBankAccNoFor.Text = ""
            Me.CalcAmount.Value = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region "Save and NEW button fucntion "
    ''' <summary>
    ''' Returns the form to its starting state through Init.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Validates first and stops with a message if ValidateEntry fails. For an injection the local
    ''' leg gets CI and the foreign leg CW; for a withdrawal the codes are swapped. Each auto-settle
    ''' box sets only its own leg's settle flag.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            Dim sTransTypeLocal As String = ""
            Dim sTransTypeForeign As String = ""
            Dim bSettleLocal As Boolean = False
            Dim bSettleForeign As Boolean = False

            If ValidateEntry() = False Then
                MessageBox.Show(strValidationFail, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If rgTransfer.SelectedIndex = 0 Then
                sTransTypeLocal = "CI"
                sTransTypeForeign = "CW"
            Else
                sTransTypeLocal = "CW"
                sTransTypeForeign = "CI"
            End If

            If chkAutoSettle.Checked = True Then
                bSettleLocal = True
            End If

            If chkAutoSettleFor.Checked = True Then
                bSettleForeign = True
            End If

            Dim dSettledValueLocal As Double = 0
            Dim dSettledValueForeign As Double = 0

            ' Without wholesale, the wholesale settled value is set to the foreign amount and its
            ' rate and profit to 0, so the foreign settled value sent equals the foreign amount.
            ' With wholesale, the foreign settled value comes from the wholesale editor: for
            ' example, 1,000 local at a wholesale rate of 0.24 settles 240 foreign.
            If bWSFlag = False Then
                CalcWSSettleValue.Value = CalcAmountFor.Value
                CalcWSExchgRate.Value = 0
                CalcWSProfit.Value = 0
                dSettledValueLocal = CDbl(CalcAmount.Value)
                dSettledValueForeign = CDbl(CalcAmountFor.Value)
            Else
                dSettledValueLocal = CDbl(CalcAmount.Value)
                dSettledValueForeign = CDbl(CalcWSSettleValue.Value)
            End If

            ' One service call records both legs, and the foreign rate editor's value is passed in
            ' two argument positions. A False result is raised as an exception carrying the
            ' translated error text, which this method's own Catch hands to the policy handler. On
            ' success the saved message is shown and Init clears the form for the next entry.
            If FendarenServices.CapitalService.CurrencyTransactionDriver(cmbFundCode.Text, _
                                        cmbCurrencyCode.Text, _
                                        cmbFI.Text, _
                                        txtBankAccNo.Text, _
                                        CDbl(CalcAmount.Value), _
                                        rtbRemarks.Text, _
                                        sTransTypeLocal, _
                                        cmbCurrencyCodeFor.Text, _
                                        cmbFIFor.Text, _
                                         txtBankAccNoFor.Text, _
                                         CDbl(CalcAmountFor.Value), _
                                         CDbl(calcExchgRateFor.Value), _
                                         sTransTypeForeign, bSettleLocal, bSettleForeign, _
                                         cmbCycle.ItemIndex, _
                                         dtpTradeDate.DateTime, _
                                         dtpSettleDate.DateTime, _
                                         dSettledValueLocal, _
                                         dSettledValueForeign, _
                                         CDbl(CalcWSExchgRate.Value), _
                                         CDbl(calcExchgRateFor.Value), _
                                         CDbl(CalcWSProfit.Value)) = False Then
                Throw New Exception(strErrInExeCapModule)
            Else
                MessageBox.Show(strMsgSave, strModeSave, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Init()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when all of the following hold: the cycle, both dates, the fund, both
    ''' currencies, both bank combos, both account numbers and both amount texts are non-blank; the
    ''' exchange rate is neither blank nor 0; and the signs match the local choice. The matching
    ''' signs are + local and - foreign for an injection, and - local and + foreign for a
    ''' withdrawal. Every other path falls through to False. Amounts are checked only by their text,
    ''' so an amount of 0 passes.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            ValidateEntry = True
            If Trim(cmbCycle.Text) <> "" AndAlso _
               Trim(dtpTradeDate.DateTime) <> "" AndAlso _
               Trim(dtpSettleDate.DateTime) <> "" AndAlso _
               Trim(cmbFundCode.Text) <> "" AndAlso _
               Trim(cmbCurrencyCode.Text) <> "" AndAlso _
               Trim(cmbFI.Text) <> "" AndAlso _
               Trim(txtBankAccNo.Text) <> "" AndAlso _
               Trim(CalcAmount.Text) <> "" AndAlso _
               Trim(cmbCurrencyCodeFor.Text) <> "" AndAlso _
               Trim(cmbFIFor.Text) <> "" AndAlso _
               Trim(txtBankAccNoFor.Text) <> "" AndAlso _
               Trim(CalcAmountFor.Text) <> "" AndAlso _
               Not (Trim(calcExchgRateFor.Value) = "" Or Trim(calcExchgRateFor.Value) = 0) Then
                If rgTransfer.SelectedIndex = 0 Then
                    If txtSign.Text = "+" AndAlso txtSignFor.Text = "-" Then
                        ValidateEntry = True
                        Exit Function
                    End If
                Else
                    If txtSign.Text = "-" AndAlso txtSignFor.Text = "+" Then
                        ValidateEntry = True
                        Exit Function
                    End If
                End If
            End If
            ValidateEntry = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
#End Region
#Region "Currency Format:"
    ''' <summary>
    ''' Runs on clicks of the header, the panels and most input controls, and is also called from
    ''' cmbControl_EditValueChanged, to normalise the numeric editors. The amounts, wholesale
    ''' settled value and profit are rounded to two decimals through FormatNumber; for example,
    ''' 1234.567 becomes 1,234.57 and is then converted back into the editor value.
    ''' </summary>
    Private Sub Thousand_Separator(ByVal sender As Object, ByVal e As EventArgs) Handles _
        GcHeaderCurrencyTransfer.Click, PanelControl4.Click, cmbCycle.Click, dtpSettleDate.Click, dtpTradeDate.Click, _
        PanelControl1.Click, cmbCurrencyCode.Click, rtbRemarks.Click, txtBankAccNo.Click, cmbFI.Click, _
        cmbFundCode.Click, rgTransfer.Click, PanelControl2.Click, cmbCurrencyCodeFor.Click, txtBankAccNoFor.Click, _
        cmbFIFor.Click, rgTransferFor.Click, CalcWSExchgRate.Click, PCWSDetails.Click
        Try
            CalcAmount.Value = FormatNumber(CalcAmount.Value, 2)
            CalcAmountFor.Value = FormatNumber(CalcAmountFor.Value, 2)
            CalcWSSettleValue.Value = FormatNumber(CalcWSSettleValue.Value, 2)
            CalcWSProfit.Value = FormatNumber(CalcWSProfit.Value, 2)
            ' A blank rate text is set to 0 first, so CDec always has a number to parse. With
            ' wholesale on, the wholesale rate is zeroed as well.
            If calcExchgRateFor.Text = "" Then
                calcExchgRateFor.Text = 0
                If bWSFlag = True Then
                    CalcWSExchgRate.Text = 0
                End If
            End If
            ' Both exchange rates keep 12 decimals, with halves rounded away from zero; for
            ' example, 0.0000000000005 becomes 0.000000000001.
            calcExchgRateFor.Text = FormatNumber(Math.Round(CDec(calcExchgRateFor.Text), 12, MidpointRounding.AwayFromZero), 12)
            CalcWSExchgRate.Value = FormatNumber(Math.Round(CalcWSExchgRate.Value, 12, MidpointRounding.AwayFromZero), 12)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Takes the last three characters of each currency combo's text as the currency codes, so text
    ''' shorter than three characters throws and goes to the policy handler. The rate date is the
    ''' business date returned for the trade date, and the FX source is read from the fund's
    ''' FXSource column.
    ''' </summary>
    Private Sub cmbControl_ExchgRate(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim sCurSource As String
            Dim sCurTarget As String
            sCurSource = cmbCurrencyCode.Text.Substring(cmbCurrencyCode.Text.Length - 3)
            sCurTarget = cmbCurrencyCodeFor.Text.Substring(cmbCurrencyCodeFor.Text.Length - 3)
            Dim dtBiz As Date = FendarenServices.UtilityService.GetLstBizDateByDate(dtpTradeDate.Text)
            Dim dbExchgRate As Double
            Dim iWhichFXSrc As Integer = 0
            iWhichFXSrc = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
            dbExchgRate = FendarenServices.UtilityService.GetExchangeRate(dtBiz, sCurSource, sCurTarget, 1, "T", 3, , , iWhichFXSrc)
            dbGlobalExchgRate = dbExchgRate
            ' When the direct source-to-target lookup returns 0, the reverse pair is looked up and
            ' inverted; for example, a reverse rate of 4 gives 0.25. If both lookups return 0, the
            ' rate stays 0, which ValidateEntry rejects.
            If dbExchgRate = 0 Then
                dbExchgRate = FendarenServices.UtilityService.GetExchangeRate(dtBiz, sCurTarget, sCurSource, 1, "T", 3, , , iWhichFXSrc)
                If dbExchgRate <> 0 Then
                    dbExchgRate = 1 / dbExchgRate
                End If
            End If
            ' With wholesale on, the same rounded rate fills both the wholesale rate and the
            ' foreign rate. Foreign amount and wholesale settled value therefore start equal, and
            ' the profit starts at 0 until one of the rates is changed.
            If bWSFlag = True Then
                CalcWSExchgRate.Text = FormatNumber(Math.Round(dbExchgRate, 12, MidpointRounding.AwayFromZero), 12)
                calcExchgRateFor.Text = CalcWSExchgRate.Text
            Else
                calcExchgRateFor.Text = FormatNumber(Math.Round(dbExchgRate, 12, MidpointRounding.AwayFromZero), 12)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Attached in the constructor to the local amount and the foreign rate. It recomputes the
    ''' foreign amount as amount times rate (for example, 1,000 at 0.25 gives 250) and then
    ''' reformats the editors through Thousand_Separator.
    ''' </summary>
    Private Sub cmbControl_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try

            CalcAmountFor.EditValue = CalcAmount.EditValue * calcExchgRateFor.EditValue
            Thousand_Separator(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Handles both currency combos. The rate is fetched only once the trade date and both
    ''' currencies are filled, so the first of the two currency choices does not trigger a lookup.
    ''' </summary>
    Private Sub cmbCurrency_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurrencyCode.EditValueChanged, cmbCurrencyCodeFor.EditValueChanged
        Try

            If dtpTradeDate.Text <> "" And cmbCurrencyCode.Text <> "" And cmbCurrencyCodeFor.Text <> "" Then
                cmbControl_ExchgRate(sender, e)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Handles the local amount, foreign rate and wholesale rate. The foreign amount is amount
    ''' times foreign rate. With wholesale on, the settled value is amount times wholesale rate, and
    ''' profit is foreign amount minus settled value. For example, 1,000 at 0.25 with a wholesale
    ''' rate of 0.24 gives 250 - 240 = 10. At a wholesale rate of 0.26 the profit is -10, which
    ''' turns the profit editor salmon and shows the loss icon and label.
    ''' </summary>
    Private Sub calcExchgRateFor_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calcExchgRateFor.EditValueChanged, CalcAmount.EditValueChanged, CalcWSExchgRate.EditValueChanged
        Try
            CalcAmountFor.EditValue = CalcAmount.EditValue * calcExchgRateFor.EditValue
            If bWSFlag = True Then
                CalcWSSettleValue.EditValue = CalcAmount.EditValue * CalcWSExchgRate.EditValue
                CalcWSProfit.EditValue = -(CalcWSSettleValue.EditValue - CalcAmountFor.EditValue)
            End If

            If CalcWSProfit.EditValue < 0 Then
                CalcWSProfit.BackColor = Color.LightSalmon
                picError.Visible = True
                lblLoss.Visible = True
            Else
                CalcWSProfit.BackColor = Color.LightGoldenrodYellow
                picError.Visible = False
                lblLoss.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates the profit when the wholesale settled value is edited directly or the foreign
    ''' amount changes, using the same formula and loss colouring as
    ''' calcExchgRateFor_EditValueChanged. Without wholesale the profit is not recomputed, and the
    ''' colouring follows its current value.
    ''' </summary>
    Private Sub CalcWSSettleValue_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CalcWSSettleValue.EditValueChanged, CalcAmountFor.EditValueChanged
        Try
            If bWSFlag = True Then
                CalcWSProfit.EditValue = -(CalcWSSettleValue.EditValue - CalcAmountFor.EditValue)
            End If
            If CalcWSProfit.EditValue < 0 Then
                CalcWSProfit.BackColor = Color.LightSalmon
                picError.Visible = True
                lblLoss.Visible = True
            Else
                CalcWSProfit.BackColor = Color.LightGoldenrodYellow
                picError.Visible = False
                lblLoss.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
