' Drives a cash placement screen: it reads company settings and business dates when the control is
' built, lays out localized captions and messages, and fills four lookup editors only when the
' user asks for them. Field initializers run first, then the constructor builds the designer
' controls, applies the text through ApplyUIText, and wires the fund, institution, currency and
' trustee editors to two shared handlers. Those handlers call LoadCMB, which picks a lookup source
' from the editor's name and fills it through QuickCMBLoad before the popup opens. Every routine
' passes errors to ExceptionPolicy under "PresentationPolicy" and rethrows only when that policy
' returns True.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports RiskReporting
Imports FendarenBL
Imports FendarenControls
Imports FendaRenMsg
Imports FendarenServiceRef

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Declaration "

#End Region

#Region "GLobal Variables"
    'Cash PR Prj
    Public RoundMultiple As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash"))
    ''' <summary>
    ''' Starts at zero and is not changed by anything in this file.
    ''' </summary>
    Public BalanceOption As Double = 0
    ''' <summary>
    ''' Stored upper-cased. Field initializers run at the start of the constructor, before its Try
    ''' block, so an exception from any of these setting reads escapes the constructor's handler.
    ''' </summary>
    Public BalanceBank As String = FendarenServices.UtilityService.GetCompanySetting("InjectionBank").ToUpper
    ''' <summary>
    ''' CBool accepts "True"/"False" text or a numeric string, where "0" gives False and any other
    ''' number gives True; any other text throws InvalidCastException while the control is being
    ''' created.
    ''' </summary>
    Public bIncludeInterest As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("IncludeInterest"))
    ''' <summary>
    ''' CInt rounds a fractional setting to the nearest even integer, so "2.5" becomes 2 and "3.5"
    ''' becomes 4.
    ''' </summary>
    Public GLimit As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("GlobalLimit"))
    ''' <summary>
    ''' Both business dates are fetched once, when the control is created, so they do not follow
    ''' date changes made while the control stays open.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private dtLazBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, -1)


    ''' <summary>
    ''' Set before the constructor body runs, so ApplyUIText can already use it to swap the interest
    ''' captions for profit captions.
    ''' </summary>
    Public bIslamicGlobalFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))
    ''' <summary>
    ''' Typed data tables that belong to this control instance; each one starts empty.
    ''' </summary>
    Private PlacementDT As New RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
    Private DTBreachAprTrn As New RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
    Private DTBreachDetailsTrn As New RS_LimitEngine.DsProRskMo._FoAAABreachDetailTrnDataTable
    ''' <summary>
    ''' The table name "CASH" is fixed here, when the table is created.
    ''' </summary>
    Private dt As New DataTable("CASH")
    Private dtCsh As New RS_RadarCash.DsProCshFo.sp_GenRCSODCashAvailableDataTable
    Private dtProposeDeal As New RS_RadarCash.DsProGenBo.BoAAAPositionMstHstDataTable
    Private PlacedTransDT As New DataTable
    ''' <summary>
    ''' Repository items are DevExpress in-place editor templates for grid columns; each control
    ''' gets its own instances.
    ''' </summary>
    Private cmbCashType As New RepositoryItemLookUpEdit
    Private cmbCPCode As New RepositoryItemLookUpEdit
    Private cmbFund As New RepositoryItemLookUpEdit
    Private cmbBankAcc As New RepositoryItemLookUpEdit
    Private cmbInject As New RepositoryItemCalcEdit
    Private cmbTenure As New RepositoryItemSpinEdit
    Private cmbRate As New RepositoryItemSpinEdit
    Private riRollCombo As New RepositoryItemLookUpEdit
    Private chkSettlement As New RepositoryItemCheckEdit
    Private cmbAccruedValuation As New RepositoryItemLookUpEdit
    Private cmbPE As New RepositoryItemLookUpEdit
    Private cmbDatePlace As New RepositoryItemDateEdit



    ''' <summary>
    ''' These strings stay empty until ApplyUIText copies the localized values into them, so reading
    ''' them before construction finishes gives "".
    ''' </summary>
    Public strRounding100 As String = ""
    Public strRounding1000 As String = ""
    Public strCashRollOrNewPlacementFlag0 As String = ""
    Public strCashRollOrNewPlacementFlag1 As String = ""
    Public strCashRollOrNewPlacementFlag2 As String = ""

    ''' <summary>
    ''' Message and header texts are kept in public fields so code that shows dialogs reuses the
    ''' language chosen at construction.
    ''' </summary>
    Public strMsgNoMaturityRecord As String = ""
    Public strMsgSecurityCodeNotFound As String = ""
    Public strMsgGlobalLimitBreach As String = ""
    Public strMsgHdrGlobalLimitBreach As String = ""
    Public strMsgPlacementAlreadyPlaced As String = ""
    Public strMsgPlacementAborted As String = ""
    Public strMsgSettleBeforePlacement As String = ""
    Public strMsgBankBalanceGreaterZero As String = ""
    Public strMsgKeyInBankAccDealer As String = ""
    Public strMsgMaturity As String = ""
    Public strError As String = ""
    Public strMsgCashBreach As String = ""
    Public strMsgHdrCashBreach As String = ""
    Public strMsgConfirmSettle As String = ""
    Public strMsgHdrSettlementConfirmation As String = ""
    Public strMsgTotal As String = ""
    Public strMsgSettledSuccessful As String = ""
    Public strMsgInterestAdjustSuccessful As String = ""
    Public strConfirmDelete As String = ""
    Public strMsgConfirmDeletePlacement As String = ""
    Public strMsgUploadedSuccessful As String = ""
    Public strMsgBreachRecordAdded As String = ""
    Public StrCmdCshValuation0 As String = ""
    Public StrCmdCshValuation1 As String = ""
    Public strImportDone As String = ""
    ''' <summary>
    ''' Section ID used by batch upload of cash; it starts empty.
    ''' </summary>
    Private m_SectionID As String = "" ' Batch Upload (Cash ) 
    ''' <summary>
    ''' Flag for batch upload of cash; it starts False.
    ''' </summary>
    Public batchupload As Boolean = False ' Batch Upload (Cash ) 
#End Region

#Region "Cash Placement"
    ''' <summary>
    ''' Copies captions, button labels, super tips and message texts from MYLanguage onto the
    ''' controls and the string fields above. It reads designer controls, so it only works after
    ''' InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        Try
            lblFund.Text = MYLanguage.Lbl_FundCode
            lblFI.Text = MYLanguage.Lbl_FinancialInstitution
            lblPaymentEntity.Text = MYLanguage.Lbl_PaymentEntity
            lblBalanceOptions.Text = MYLanguage.Lbl_BalanceOptions
            lblRounding.Text = MYLanguage.Str_Rounding
            lblCurrency.Text = MYLanguage.Lbl_Currency
            GvSelection.Caption = MYLanguage.Col_Select
            GvRoll.Caption = MYLanguage.Col_Roll
            GvSettled.Caption = MYLanguage.Col_Settled
            GvFund.Caption = MYLanguage.Col_Fund
            GvCurrency.Caption = MYLanguage.Col_CurrencyCode
            GvPrinciple.Caption = MYLanguage.Col_Principle
            GvInterest.Caption = MYLanguage.Col_Interest
            GvAdjustment.Caption = MYLanguage.Col_Adjustment
            GvInjectionWithdrawal.Caption = MYLanguage.Col_InjectionWithdrawal
            GvTotalPlacement.Caption = MYLanguage.Col_TotalPlacement
            GvCashAvailable.Caption = MYLanguage.Col_CashAvailable
            GvBankBalance.Caption = MYLanguage.Col_BankBalance
            GvRate.Caption = MYLanguage.Col_Rate2
            GvTenor.Caption = MYLanguage.Col_Tenor
            GvInterestDue.Caption = MYLanguage.Col_InterestDue
            GvPlacementType.Caption = MYLanguage.Col_PlacementType
            GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
            GvFIDealer.Caption = MYLanguage.Col_FIDealer
            GvBankAcc.Caption = MYLanguage.Col_BankAccNo
            GvDatePlaced.Caption = MYLanguage.Col_PlaceDate
            GvMaturityDate.Caption = MYLanguage.Col_MaturityDate
            GvPaymentEntity.Caption = MYLanguage.Col_PaymentEntity
            GvProposeDeal.Caption = MYLanguage.Col_ProposeDeal
            GvRemark.Caption = MYLanguage.Col_Remarks
            GvLimitThreshold.Caption = MYLanguage.Col_Threshold
            GvLimitRuleMax.Caption = MYLanguage.Col_RuleMax
            GvLimitTenor.Caption = MYLanguage.Col_TenorLimit
            GvAccruedValuation.Caption = MYLanguage.Col_CshAccVal
            ' This caption is a fixed English literal and does not change with the language.
            GvBuffer.Caption = "Buffer"
            chkSelectAll.Text = MYLanguage.Str_SelectAll
            chkInclude.Text = MYLanguage.Str_ChkIncludeInterest
            btnLoadAll.Text = MYLanguage.Btn_LoadMaturity
            btnPrintToExcel.Text = MYLanguage.Btn_PrintToExcel
            btnUpload.Text = MYLanguage.Btn_Upload
            btnSettlement.Text = MYLanguage.Btn_Settlement
            btnInject.Text = MYLanguage.Btn_Inject
            btnNew.Text = MYLanguage.Btn_NewPlacement
            btnBreachDetail.Text = MYLanguage.Btn_ViewBreaches
            btnRefresh.Text = MYLanguage.Btn_RefreshCashAvailable
            btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
            GcNonOmnibus.Text = MYLanguage.Str_GcNonOmnibus
            ' The rounding labels and roll or new placement labels are cached as plain strings
            ' rather than set on a control.
            strRounding100 = MYLanguage.Str_Rounding100
            strRounding1000 = MYLanguage.Str_Rounding1000
            strCashRollOrNewPlacementFlag0 = MYLanguage.Str_CashRollOrNewPlacementFlag0
            strCashRollOrNewPlacementFlag1 = MYLanguage.Str_CashRollOrNewPlacementFlag1
            strCashRollOrNewPlacementFlag2 = MYLanguage.Str_CashRollOrNewPlacementFlag2
            StrCmdCshValuation0 = MYLanguage.Str_StrCmdCshValuation0
            StrCmdCshValuation1 = MYLanguage.Str_StrCmdCshValuation1
            strMsgNoMaturityRecord = MYLanguage.Str_MsgNoMaturityRecord
            strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound
            strMsgGlobalLimitBreach = MYLanguage.Str_MsgGlobalLimitBreach
            strMsgHdrGlobalLimitBreach = MYLanguage.Str_MsgHdrGlobalLimitBreach
            strMsgPlacementAlreadyPlaced = MYLanguage.Str_MsgPlacementAlreadyPlaced
            strMsgPlacementAborted = MYLanguage.Str_MsgPlacementAborted
            strMsgSettleBeforePlacement = MYLanguage.Str_MsgSettleBeforePlacement
            strMsgBankBalanceGreaterZero = MYLanguage.Str_MsgBankBalanceGreaterZero
            strMsgKeyInBankAccDealer = MYLanguage.Str_MsgKeyInBankAccDealer
            strMsgMaturity = MYLanguage.Str_MsgMaturity
            strError = MYLanguage.Str_Error
            strMsgCashBreach = MYLanguage.Str_MsgCashBreach
            strMsgHdrCashBreach = MYLanguage.Str_MsgHdrCashBreach
            strMsgConfirmSettle = MYLanguage.Str_MsgConfirmSettle
            strMsgHdrSettlementConfirmation = MYLanguage.Str_MsgHdrSettlementConfirmation
            strMsgTotal = MYLanguage.Str_MsgTotal
            strMsgSettledSuccessful = MYLanguage.Str_MsgSettledSuccessful
            strMsgInterestAdjustSuccessful = MYLanguage.Str_MsgInterestAdjustSuccessful
            strConfirmDelete = MYLanguage.Str_ConfirmDelete
            strMsgConfirmDeletePlacement = MYLanguage.Str_MsgConfirmDeletePlacement
            strMsgUploadedSuccessful = MYLanguage.Str_MsgUploadedSuccessful
            strMsgBreachRecordAdded = MYLanguage.Str_MsgBreachRecordAdded
            strImportDone = MYLanguage.Str_ImportDone
            ' Each super tip is built by GetSuperTips from a title text and a content text.
            cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
            CmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
            cmbTrustee.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentEntity, MYLanguage.Stc_PaymentEntity)
            txtBalance.SuperTip = GetSuperTips(MYLanguage.Stt_BalanceOptions, MYLanguage.Stc_BalanceOptions)
            txtBank.SuperTip = GetSuperTips(MYLanguage.Stt_BalanceOptionsBank, MYLanguage.Stc_BalanceOptionsBank)
            chkInclude.SuperTip = GetSuperTips(MYLanguage.Stt_chkIncludeInterest, MYLanguage.Stc_chkIncludeInterest)
            chkSelectAll.SuperTip = GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)
            btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadMaturity, MYLanguage.Stc_LoadMaturity)
            btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_UploadPlacement, MYLanguage.Stc_UploadPlacement)
            btnSettlement.SuperTip = GetSuperTips(MYLanguage.Stt_UploadSettlement, MYLanguage.Stc_UploadSettlement)
            btnInject.SuperTip = GetSuperTips(MYLanguage.Stt_InjectBalance, MYLanguage.Stc_InjectBalance)
            btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_NewPlacementRow, MYLanguage.Stc_NewPlacementRow)
            btnBreachDetail.SuperTip = GetSuperTips(MYLanguage.Stt_ViewBreaches, MYLanguage.Stc_ViewBreaches)
            btnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_RefreshCashAvailable, MYLanguage.Stc_RefreshCashAvailable)
            btnPrintToExcel.SuperTip = GetSuperTips(MYLanguage.Stt_PrintExcel, MYLanguage.Stc_PrintExcel)
            btnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
            CmbCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_Currency)
            ' This block runs after the defaults are set, so the profit wording replaces the
            ' interest wording. If it ran earlier, the default interest captions would overwrite
            ' it.
            If bIslamicGlobalFlag = True Then
                GvInterest.Caption = MYLanguage.Col_Profit
                GvInterestDue.Caption = MYLanguage.Col_ProfitDue
                strMsgInterestAdjustSuccessful = MYLanguage.Str_MsgProfitAdjustSuccessful
            End If

            ' The email button is always shown, with fixed English text and tip, whatever language
            ' MYLanguage provides.
            btnEmailPlacementSlip.Visible = True
            btnEmailPlacementSlip.Text = "Email Slip"
            btnEmailPlacementSlip.SuperTip = GetSuperTips("Send Email", "Click to send email with attached placement slip.")
        Catch ex As Exception
            ' A True result from the policy means the original exception is rethrown with its
            ' stack intact. Otherwise it is swallowed, and the rest of the captions after the
            ' failing line stay unset.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the designer controls, applies the localized text, and then attaches the lookup
    ''' handlers. The handlers are attached last, so no lookup load can fire before the text is in
    ''' place.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Must follow InitializeComponent, because every control it touches is created there.
            ApplyUIText()
            ' Add any initialization after the InitializeComponent() call.
            AddHandler CmbFI.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler CmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler CmbCurrency.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler CmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbTrustee.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler cmbTrustee.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#Region "Manage Level CMB"
    ''' <summary>
    ''' Selects the lookup source by the editor's upper-cased Name, so matching ignores letter case.
    ''' For example, "cmbFundCode" becomes "CMBFUNDCODE" and loads "FUNDSDF". A name outside the
    ''' four cases does nothing and leaves the editor unchanged. v_sKey is passed through as the key
    ''' and is Nothing when no text is supplied.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFI"
                    QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTRUSTEE"
                    QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the lookup and opens its popup for any button kind, so the list is refreshed from
    ''' QuickCMBLoad each time a button is pressed.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                ' sender is typed as Object, so both LoadCMB's LookUpEdit parameter and ShowPopup
                ' are resolved through late binding at run time.
                LoadCMB(sender)
                sender.ShowPopup()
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
    ''' Runs when typed text is not in the list: it reloads the lookup with that text as the key,
    ''' then reopens the popup.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, a string compared with Nothing treats Nothing as "", so both empty text and
            ' missing text skip the reload.
            If sender.Text <> Nothing Then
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

#End Region

End Class
