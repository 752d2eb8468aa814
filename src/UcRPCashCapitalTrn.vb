' A DevExpress user control for entering a fund's cash capital transaction, either an injection or
' a withdrawal. The constructor localises every caption and attaches the four lookup combos to
' shared handlers, which reload each combo's list through LoadCMB whenever a button is pressed or
' unmatched text is typed. Initialize must be called to reset the inputs; it fixes the cycle
' selection and fills the trade, accounting and settlement dates from GetBoBizDate for that cycle.
' Changing the transaction type switches the amount sign and charge defaults. Changing the fund
' code looks up the fund row, stores its payment entity fields in entityPayment and
' sPaymentEntityFor, and clears the bank and amount inputs.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls

Partial Public Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers run before the constructor body, so these service calls sit outside its
    ''' Try block, and a failure here is not routed through the exception policy. The first argument
    ''' matches the cycle index that cmbCycle.ItemIndex later passes.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtBoBizDateCycle2 As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
    ''' <summary>
    ''' CBool throws InvalidCastException if the setting is not a Boolean-convertible value, and
    ''' this happens during construction.
    ''' </summary>
    Dim bCycle2 As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("Cycle2nd"))

    Dim dtCapital As DataTable = New DataTable

    'Update labels based on the chosen language
    Private Sub ApplyUIText()
        GcCapitalTransaction.Text = MYLanguage.Hdr_CapitalTransaction
        lblCycle.Text = MYLanguage.Lbl_Cycle
        lblCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_SelectStockCycle)
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        LblAccountingDate.Text = MYLanguage.Lbl_AccountingDate

        ' The item order matters: rgType_SelectedIndexChanged treats index 0 as injection and
        ' index 1 as withdrawal.
        rgType.Properties.Items(0).Description = MYLanguage.Str_Injection
        rgType.Properties.Items(1).Description = MYLanguage.Str_Withdrawal

        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblCurrencyCode.Text = MYLanguage.Lbl_CurrencyCode
        LblBankCode.Text = MYLanguage.Lbl_BankCode
        LblBankAccountNo.Text = MYLanguage.Lbl_BankAccountNo
        LblTransactionAmount.Text = MYLanguage.Lbl_TransactionAmount
        LblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblRemark.Text = MYLanguage.Lbl_Remarks
        LblUpload.Text = "Proof of Payment:"
        lblCustodianCode.Text = MYLanguage.Lbl_CustodianCode

        rgAccountType.Properties.Items(0).Description = MYLanguage.Str_Capital
        rgAccountType.Properties.Items(1).Description = MYLanguage.Stt_Income

        btnSave.Text = MYLanguage.Btn_Save
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnToGrid.Text = MYLanguage.Btn_SaveToGrid
        btnToGrid.SuperTip = GetSuperTips(MYLanguage.Stt_SavetoGrid, MYLanguage.Stc_SavetoGrid)
        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        btnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        btnGenFile.Text = MYLanguage.Btn_GenerateExcel
        btnGenFile.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateExcel, MYLanguage.Stc_GenerateExcel)
        btnRemove.Text = MYLanguage.Btn_RemoveRow
        btnRemove.SuperTip = GetSuperTips(MYLanguage.Stt_RemoveRow, MYLanguage.Stc_RemoveRow)
        BtnClearAll.Text = MYLanguage.Btn_ClearAll
        BtnClearAll.SuperTip = GetSuperTips(MYLanguage.Stt_ClearAll, MYLanguage.Stc_ClearAll)


        gvqFundCode.Caption = MYLanguage.Col_FundCode
        gvFundName.Caption = MYLanguage.Col_FundName
        gvqStockCode.Caption = MYLanguage.Stt_CurrencyCode
        gvTradeDate.Caption = MYLanguage.Col_TradeDate
        gvAccDate.Caption = MYLanguage.Col_AccDate
        gvSettleDate.Caption = MYLanguage.Col_SettleDate
        gvBankCode.Caption = MYLanguage.Col_BankCode
        gvqBankAccNo.Caption = MYLanguage.Col_BankAccNo
        gvSCGrossProceed.Caption = MYLanguage.Col_SCGrossProceed
        gvRemark.Caption = MYLanguage.Col_Remarks
        gvAccType.Caption = MYLanguage.Col_AccountType
        gvUpload.Caption = MYLanguage.Col_Upload
        gvSalesCharge.Caption = "Sales Charge"
        gvSalesChargeTax.Caption = "Sales Charge Tax"

        gcExchangeRate.Caption = "Exchange Rate"
        gvCustodianCode.Caption = "Custodian Code"
        gvFCGrossProceed.Caption = "FC Gross Proceed"
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because ApplyUIText and the AddHandler calls need the
    ''' designer-created controls. cmbBankCode gets none of these lookup handlers.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()

            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbCurrencyCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurrencyCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbCycle.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbCustodianCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCustodianCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            ' HandleException returning True means the policy wants a rethrow; otherwise the
            ' exception is absorbed and the constructor completes normally.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the lookup source by the uppercased control name and falls back to the editor's
    ''' Properties name when the control has none. A name matching no case loads nothing. The sender
    ''' is late-bound, so member errors surface only at run time.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCMBName As String = v_ObjCmb.name
            If Len(sCMBName) = 0 Then sCMBName = v_ObjCmb.properties.name
            Select Case UCase(sCMBName)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRENCYCODE"
                    ' The column field list and caption list are pipe-separated and pair up by
                    ' position, so qStockCode is shown under "Stock ID " and StockName under
                    ' "Stock Name".
                    QuickCMBLoad("CAPSTOCKSDF", v_ObjCmb, v_sKey, Nothing, "qStockCode|StockName", "Stock ID |Stock Name", Nothing, 0, 0)
                Case "CMBCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCUSTODIANCODE"
                    QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The list is reloaded on each press rather than cached, so the popup always shows current
    ''' data. The Delete button returns early so that it never reloads or opens the popup.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                Exit Sub
            Else
                LoadCMB(sender)
                sender.ShowPopup
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This fires when typed text matches no list item. The text becomes the load key, so the
    ''' reloaded list can be narrowed to it. VB compares a Nothing string as "", so empty text skips
    ''' the reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only trade and accounting dates follow the cycle here, so a settlement date set by
    ''' Initialize stays as it was until the user edits it.
    ''' </summary>
    Private Sub cmbCycle_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbCycle.EditValueChanged
        Try
            dtpTradeDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(cmbCycle.ItemIndex, 0)
            dtpAccountingDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(cmbCycle.ItemIndex, 0)
            iCycle = cmbCycle.ItemIndex
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to an injection with a "+" sign, zero sales charges and an exchange rate of
    ''' 1. These are the same charge defaults that a switch to withdrawal restores.
    ''' </summary>
    Public Sub Initialize()
        Try
            rgType.Properties.Items(0).Value = True
            rgAccountType.Properties.Items(0).Value = True
            cmbCurrencyCode.EditValue = ""
            txtTrAmountSign.Text = "+"
            txtTrAmount.Text = ""
            txtSalesCharge.EditValue = 0.0
            txtSalesChargeTax.EditValue = 0.0
            txtSalesChargeRate.EditValue = 0.0
            txtExchangeRate.EditValue = 1
            cmbBankCode.EditValue = ""
            cmbFundCode.EditValue = ""
            rgAccountType.Enabled = False
            txtRemark.Text = ""
            cmbCustodianCode.SetMyValue("")

            cmbCycle.ItemIndex = 0
            ' When the company has no second cycle, the combo is locked on the first cycle so
            ' dates can only come from that cycle.
            If bCycle2 = False Then
                cmbCycle.ItemIndex = 0
                cmbCycle.Enabled = False
                iCycle = 0
            Else
                cmbCycle.ItemIndex = 0
                iCycle = 1
            End If

            ' All three dates are fetched for cmbCycle.ItemIndex, which is 0 at this point in both
            ' branches.
            dtpTradeDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(cmbCycle.ItemIndex, 0)
            dtpAccountingDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(cmbCycle.ItemIndex, 0)
            dtpSettleDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(cmbCycle.ItemIndex, 0)

            ' This final assignment overrides the branch values, so iCycle always matches the
            ' combo index after Initialize.
            iCycle = cmbCycle.ItemIndex
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Switching back to injection restores the "+" sign and locks the account type again, but it
    ''' leaves the charge fields exactly as the withdrawal branch set them.
    ''' </summary>
    Private Sub rgType_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles rgType.SelectedIndexChanged
        If rgType.SelectedIndex = 0 Then 'Injection
            rgAccountType.Enabled = False
            txtTrAmountSign.Text = "+"
        ElseIf rgType.SelectedIndex = 1 Then 'Withdrawal
            rgAccountType.Enabled = True
            txtTrAmountSign.Text = "-"
            ' Both Text and EditValue are set, so the editors' displayed text and their bound
            ' values both show the reset defaults.
            txtSalesCharge.Text = 0.0
            txtSalesChargeTax.Text = 0.0
            txtSalesChargeRate.Text = 0.0
            txtExchangeRate.Text = 1
            txtSalesCharge.EditValue = 0.0
            txtSalesChargeTax.EditValue = 0.0
            txtSalesChargeRate.EditValue = 0.0
            txtExchangeRate.EditValue = 1
        End If
    End Sub

    ''' <summary>
    ''' A fund change clears the bank code, account number and amount so that they cannot carry over
    ''' from the previous fund.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged

        Try
            ' A Nothing EditValue compares equal to "" in this late-bound test, so clearing the
            ' combo skips the lookup.
            If cmbFundCode.EditValue <> "" Then
                ' Indexing (0) throws if no fund row matches the code, and the exception policy
                ' then decides the outcome.
                Dim dtRow As RS_SDFTran.dsSDFTran.aaAAAFundSdfRow = FendarenServices.SDFTranService.GetFundByCode(CStr(cmbFundCode.EditValue))(0)
                getPaymentEntity()
                cmbBankCode.EditValue = ""
                txtBankAccountNo.Text = ""
                txtTrAmount.Text = ""
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The lookup uses the combo's Text rather than its EditValue, and only the first matching row
    ''' is read.
    ''' </summary>
    Private Sub getPaymentEntity()
        Try
            Dim dtFundRow As RS_SDFTran.dsSDFTran.aaAAAFundSdfRow = FendarenServices.SDFTranService.GetFundByCode(cmbFundCode.Text)(0)
            ' These two fields carry the chosen fund's payment entity values for other code to use
            ' when the transaction is processed.
            entityPayment = dtFundRow.PaymentEntityLoc
            sPaymentEntityFor = dtFundRow.PaymentEntityFor
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
