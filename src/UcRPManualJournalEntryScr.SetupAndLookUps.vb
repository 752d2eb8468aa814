' Builds the manual journal entry screen: it sets localized captions and hints, wires shared
' handlers to the lookup editors, and fills each lookup on demand from the service layer. The
' constructor calls ApplyUIText, then GetHoliday, then attaches the handlers. Pressing a lookup's
' delete-kind button or typing text that is not in its list runs LoadCMB, which picks the data
' source by the editor's Name. The chosen fund sets the currency, and the account code governs the
' asset account editor. Loading account codes also requires fund details that pass validation.
Imports FendarenServiceRef
Imports FendarenControls
Imports FendarenMultilingual
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class UcRPManualJournalEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers like this run once per instance, before the constructor body and so
    ''' before InitializeComponent. Creating the control therefore already calls the service layer.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    'Variables declare for this instance
    Private dtMJTrn As DataTable = New DataTable("MJTrn")

    Private sGLCode As String = ""
    Private arrHolidays As New ArrayList() ' used for holiday color and tooltip when mouseover holiday
    Private arrHolidayNames As New ArrayList()
    Private arrComHolidays As New ArrayList() ' used for holiday color and tooltip when mouseover holiday
    Private arrComHolidayNames As New ArrayList()

    ''' <summary>
    ''' Country and state are looked up once for g_CurrentCompanyID when the control is built. A
    ''' later change of company is not picked up by an existing instance.
    ''' </summary>
    Private sCoCountryID As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, "")
    Private sStateID As String = FendarenServices.UtilityService.GetDesc("qStateID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, "")
    ''' <summary>
    ''' The setting is kept as the raw string the service returns, with no conversion.
    ''' </summary>
    Private sAllowNegativeBankBalance As String = FendarenServices.UtilityService.GetCompanySetting("AllowNegativeBankBalance")

    'Apply the language caption to all the UI control and its hint 
    Private Sub ApplyUIText()
        'To change the UI text it start from here
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblCurrency.Text = MYLanguage.Lbl_Currency
        lblAccDate.Text = MYLanguage.Lbl_AccountingDate
        lblAccCode.Text = MYLanguage.Lbl_AccountCode
        lblLedgerDesc.Text = MYLanguage.Lbl_Description
        lblLedgerType.Text = MYLanguage.Lbl_AccountType
        lblAmount.Text = MYLanguage.Lbl_Amount
        lblTotalDebit.Text = MYLanguage.Lbl_TotalDebit
        lblTotalCredit.Text = MYLanguage.Lbl_TotalCredit
        lblOutOfBalance.Text = MYLanguage.Lbl_OutOfBalance
        lblAssetAccCode.Text = MYLanguage.Lbl_AssetAccType
        lblReferenceID.Text = MYLanguage.Lbl_JournalID

        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColGLCode.Caption = MYLanguage.Col_GLCode
        gvColAccount.Caption = MYLanguage.Col_Account
        gvColDebit.Caption = MYLanguage.Col_Debit
        gvColCredit.Caption = MYLanguage.Col_Credit
        gvColDescription.Caption = MYLanguage.Col_Description
        gvColAssetAccCode.Caption = MYLanguage.Col_AssetAccType
        lblErrorFundList.Text = MYLanguage.Str_FundList

        btnSingleEntry.Text = MYLanguage.Btn_SingleEntry
        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        btnAddLedger.Text = MYLanguage.Btn_AddLedger
        btnReset.Text = MYLanguage.Btn_Reset
        btnMJournalSave.Text = MYLanguage.Btn_Save

        grpJournalMode.Text = MYLanguage.Hdr_EntryMode
        grpFund.Text = MYLanguage.Hdr_FundDetails
        grpLedger.Text = MYLanguage.Hdr_Ledger
        grpLedgerEntrys.Text = MYLanguage.Hdr_LedgerEntry
        grpChecking.Text = MYLanguage.Hdr_BalChecking

        ' Add appends rather than replaces, so Debit lands at index 0 and Credit at index 1. A
        ' second call to ApplyUIText would list both twice.
        CmbLedgerType.Properties.Items.Add(MYLanguage.Col_Debit)
        CmbLedgerType.Properties.Items.Add(MYLanguage.Col_Credit)


        btnSavePrint.Text = MYLanguage.Btn_SavePrint
        btnPrint.Text = MYLanguage.Btn_Print

        grpOptional.Text = MYLanguage.Hdr_Optional
        chkPymtJournal.Text = MYLanguage.Stt_PaymentJournal

        'To change the HINT text it start from here
        CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_MJFundCode)
        CmbCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
        dtpAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        CmbAccountCode.SuperTip = GetSuperTips(MYLanguage.Stt_AccountCode, MYLanguage.Stc_AccountCode)
        mmDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_MJDescription)
        CmbLedgerType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_AccountType)
        calAmount.SuperTip = GetSuperTips(MYLanguage.Stt_Amount, MYLanguage.Stc_MJAmount)
        btnAddLedger.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_MJAddLedger)
        calTotalDebit.SuperTip = GetSuperTips(MYLanguage.Stt_TotalDebit, MYLanguage.Stc_TotalDebit)
        calTotalCredit.SuperTip = GetSuperTips(MYLanguage.Stt_TotalCredit, MYLanguage.Stc_TotalCredit)
        calOutOfBalance.SuperTip = GetSuperTips(MYLanguage.Stt_OutOfBalance, MYLanguage.Stc_OutOfBalance)
        btnMJournalSave.SuperTip = GetSuperTips(MYLanguage.Stt_MJSave, MYLanguage.Stc_MJSave)
        btnReset.SuperTip = GetSuperTips(MYLanguage.Stt_Reset, MYLanguage.Stc_Reset)
        ' Button index 1 carries the delete hint and index 0 the edit hint. The designer must give
        ' this repository item at least two buttons, or these indexers throw.
        RepositoryItemButtonEdit1.Buttons(1).SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_DeleteLedger)
        RepositoryItemButtonEdit1.Buttons(0).SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_EditLedger)
        btnSavePrint.SuperTip = GetSuperTips(MYLanguage.Btn_SavePrint, MYLanguage.Stc_SaveAndPrintMJ)
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)
        cmbAssetAccCode.SuperTip = GetSuperTips(MYLanguage.Stt_AssetAccType, MYLanguage.Stc_AssetAccType)
        txtReferenceID.SuperTip = GetSuperTips(MYLanguage.Stt_JournalIDRefNo, MYLanguage.Stc_JournalIDRefNo)
        chkPymtJournal.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentJournal, MYLanguage.Stc_PostAsPaymentJournal)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because every control touched below is created there.
    ''' Captions and the ledger type items are in place before any handler can fire.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ApplyUIText()
        GetHoliday()

        ' One handler serves several editors. It tells them apart by upper-cased control Name, so
        ' renaming a control in the designer silently drops it from the Select Case branches.
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCurrency.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAccountCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAssetAccCode.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAccountCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAssetAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' The spin handler marks every spin as handled. Mouse wheel or arrow spinning then never
        ' changes these editors' values.
        AddHandler CmbFundCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbCurrency.Spin, AddressOf CmbControl_Spin
        AddHandler dtpAccDate.Spin, AddressOf CmbControl_Spin
        AddHandler CmbAccountCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbLedgerType.Spin, AddressOf CmbControl_Spin
        AddHandler calAmount.Spin, AddressOf CmbControl_Spin
        AddHandler cmbAssetAccCode.Spin, AddressOf CmbControl_Spin

        'dtp_ShowHoliday
        AddHandler dtpAccDate.DrawItem, AddressOf dtp_ShowHoliday
        AddHandler dtpAccDate.Popup, AddressOf dtp_Popup
    End Sub


    'Define the Combobox value to be loaded for that index
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        ' With v_sKey left as Nothing the full list is loaded; otherwise the key narrows it, for
        ' example a search on typed account text. Fund codes are limited to rows with Inactive = 0
        ' and ShadowFlag 0 or 1.
        Dim dtSC As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable
        Try
            ' UCase makes the match case-insensitive, so a control named "CmbFundCode" becomes
            ' "CMBFUNDCODE" and hits the first case.
            Select Case UCase(v_ObjCmb.Name)
                Case Is = "CMBFUNDCODE"
                    Dim dtTmp As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dtTmp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", v_sKey, "Inactive =0 And ShadowFlag IN (0,1)", Nothing, Nothing)
                    ModClientUtility.SetCMB(CmbFundCode, dtTmp, "qFundCode|FundName", MYLanguage.Col_FundCode & "|" & MYLanguage.Col_FundName, "100|250", 0, 0)
                Case Is = "CMBCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBACCOUNTCODE"
                    ' The account chart depends on the chosen fund and currency, so it is only
                    ' fetched when the fund detail validator passes. When validation fails, dtSC
                    ' is still unassigned and SetCMB below receives Nothing.
                    If dvpFundDetail.Validate Then
                        ' In VB a string compared with Nothing is compared with "", so an empty
                        ' key also takes the full-list branch.
                        If v_sKey <> Nothing Then
                            dtSC = FendarenServiceRef.FendarenServices.SDFAccoutingService.GetGLChartForMJ_Search(CmbFundCode.EditValue.ToString(), CmbCurrency.EditValue.ToString(), v_sKey)
                            ModClientUtility.SetCMB(CmbAccountCode, dtSC, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "100|250", 0, 0)
                            Exit Sub
                        Else
                            dtSC = FendarenServiceRef.FendarenServices.SDFAccoutingService.GetGLChartForMJ(CmbFundCode.EditValue.ToString(), CmbCurrency.EditValue.ToString())
                            ModClientUtility.SetCMB(CmbAccountCode, dtSC, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "100|250", 0, 0)
                            Exit Sub
                        End If
                    End If
                    ModClientUtility.SetCMB(CmbAccountCode, dtSC, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "100|250", 0, 0)
                Case Is = "CMBASSETACCCODE"
                    QuickCMBLoad("ASSETACCCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' An Enterprise Library exception policy decides the outcome. True means rethrow with
            ' the original stack; False means the error is absorbed and the method simply returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The sender is late-bound as Object, so ShowPopup, EditValue and Name are resolved at run
    ''' time. A delete-kind button reloads the full list and opens it, a close-kind button clears
    ''' the value to "", and a redo-kind button opens a new-record wizard only for the currency
    ''' editor. Other editors ignore redo.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Delete Then
                LoadCMB(DirectCast(sender, LookUpEdit))
                sender.ShowPopup()
                Exit Sub
            ElseIf e.Button.Kind = ButtonPredefines.Close Then
                sender.EditValue = ""
                Exit Sub
            ElseIf e.Button.Kind = ButtonPredefines.Redo Then
                Select Case UCase(sender.Name)
                    Case Is = "CMBCURRENCY"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                        Exit Sub
                    Case Else
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text does nothing. Otherwise the typed text becomes the search key; typing
            ' "41" in the account editor, for example, searches the chart with "41" and reopens
            ' the popup.
            If sender.Text <> Nothing Then
                LoadCMB(DirectCast(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Setting Handled cancels the editor's built-in spin step.
        e.Handled = True
    End Sub

    Private Sub CmbFundCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbFundCode.EditValueChanged
        Try
            ' The fund's FundCurrency is read by fund code text and pushed into the currency
            ' editor. The resulting EditValue is then copied to strFundCurrency, and an unmatched
            ' fund that leaves EditValue as Nothing throws here and goes to the policy.
            CmbCurrency.SetMyValue(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text.ToString, ""))

            strFundCurrency = CmbCurrency.EditValue.ToString

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The handler listens to both EditValueChanged and TextChanged, so it can run twice for one
    ''' selection. The work is idempotent, so a repeat run does no harm.
    ''' </summary>
    Private Sub CmbAccountCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountCode.EditValueChanged, CmbAccountCode.TextChanged
        Try
            If CmbAccountCode.Text <> "" AndAlso Convert.ToString(CmbAccountCode.EditValue) <> "" Then
                ' Codes starting with "5", or exactly "999999", force the asset account code to
                ' "000" and lock it; for example "500100" gives "000" and a disabled editor. The
                ' editor is enabled around SetMyValue and disabled afterwards. The non-empty check
                ' above guarantees Substring(0, 1) has a character to take.
                If CStr(CmbAccountCode.EditValue.Substring(0, 1)) = "5" Or CStr(CmbAccountCode.EditValue) = "999999" Then
                    cmbAssetAccCode.Enabled = True
                    cmbAssetAccCode.SetMyValue("000")
                    cmbAssetAccCode.Enabled = False
                Else
                    ' Any other code, such as "410000", unlocks the editor but keeps whatever
                    ' value it already holds, including a forced "000".
                    cmbAssetAccCode.Enabled = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Entering the ledger group while fund details fail validation sends focus back to the fund
    ''' code. Ledger lines therefore cannot start before a fund and currency are set.
    ''' </summary>
    Private Sub grpLedger_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpLedger.Enter
        If Not dvpFundDetail.Validate Then
            CmbFundCode.Focus()
        End If
    End Sub
End Class
