' Sets up the omnibus placement user control with its working data tables, grid editors, company
' global limit, business dates and localized message strings. ApplyUIText fills labels, column
' captions, button text, message strings and tooltips from MYLanguage. The constructor builds the
' designer controls, applies that text, and then attaches two handlers to the CmbFI lookup. On a
' button press or typed value, those handlers reload the lookup's list through LoadCMB and open
' its popup. Each method sends exceptions to ExceptionPolicy under "PresentationPolicy" and
' rethrows only when that call returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.RS_GenFunc
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_CashService
Imports DevExpress.XtraSpreadsheet.Model
Imports FendarenServiceRef.RS_LimitEngine
Partial Public Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public RoundMultiple As Integer = 1
    Public BalanceMultiple As Integer = 0
    ''' <summary>
    ''' CInt converts the "GlobalLimit" company setting when the control is created, and a value
    ''' that cannot be converted throws an exception. Field initializers run before the constructor
    ''' body, so this call sits outside the Try block in New.
    ''' </summary>
    Public GLimit As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("GlobalLimit"))
    Dim DTGroup As New RS_CashService.DsProCshBo.pBoCshOmnibusGroupSelectDataTable
    Dim DTPlacement As New RS_CashService.DsProCshBo.pBoCshOmnibusFundsSelectDataTable
    Dim dtCsh As New RS_RadarCash.DsProCshFo.sp_GenRCSODCashAvailableDataTable
    ''' <summary>
    ''' Both business dates are fetched once when the control is built, so they keep those values
    ''' for the control's lifetime. The two calls differ only in the second argument, 0 here and -1
    ''' on the next line.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtLazBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -1)
    Private cmbCashType As New RepositoryItemLookUpEdit
    Private cmbCPCode As New RepositoryItemLookUpEdit
    Private cmbBankAcc As New RepositoryItemLookUpEdit
    Private cmbIssuerCode As New RepositoryItemLookUpEdit
    Private cmbIssuerGrpCode As New RepositoryItemLookUpEdit
    Private cmbInject As New RepositoryItemCalcEdit
    Private cmbFund As New RepositoryItemLookUpEdit
    Private cmbCust As New RepositoryItemLookUpEdit
    Private riComboAB As New RepositoryItemComboBox
    Dim BreachDT As New RS_RadarCash.DsProCshFo.BreachDTDataTable
    Dim DTTran As New RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
    Dim PlacementDT As New RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
    ''' <summary>
    ''' The message fields start as empty strings and get their localized text only in ApplyUIText,
    ''' so any code that reads them before the constructor runs sees "".
    ''' </summary>
    Public strNoRecord As String = ""
    Public strInvalidStockCode As String = ""
    Public strRounding1 As String = ""
    Public strRounding2 As String = ""
    Public strRounding3 As String = ""
    Public strMsgPaymentEntityExist As String = ""
    Public strMsgDuplicateGroup As String = ""
    Public strMsgGlobalLimitBreach As String = ""
    Public strMsgHdrGlobalLimitBreach As String = ""
    Public strMsgPlacementAlreadyPlaced As String = ""
    Public strMsgPlacementAborted As String = ""
    Public strMsgNegativePlacementNotAllow As String = ""
    Public strMsgSelectFI As String = ""
    Public strMsgCashBreach As String = ""
    Public strMsgHdrCashBreach As String = ""
    Public strMsgConfirmDeletePlacement As String = ""
    Public strDeleteConfirmation As String = ""
    Public strMsgConfirmDeletePlacementGroup As String = ""
    Public strScreenHdrOmnibusSettlement As String = ""
    Public strMsgTotal As String = ""
    Public strMsgUploadedSuccessful As String = ""
    Public strMsgBreachRecordAdded As String = ""
    Public strMsgMaturity As String = ""

    ''' <summary>
    ''' This method sets properties on controls created by InitializeComponent, so it has to run
    ''' after that call. Strings assigned here replace the field defaults each time it runs.
    ''' </summary>
    Private Sub ApplyUIText()
        lblPaymentEntity.Text = MYLanguage.Lbl_PaymentEntity
        lblRoundingOption.Text = MYLanguage.Lbl_RoundOption
        lblBalanceOption.Text = MYLanguage.Lbl_BalanceOptions
        gvBalance.Caption = MYLanguage.Col_Balance
        GvOmnibusGroup.Caption = MYLanguage.Col_OmnibusGroup
        GvCustodian.Caption = MYLanguage.Col_Custodian
        GvCashAvailable.Caption = MYLanguage.Col_CashAvailable
        GvInjectionWithdrawal.Caption = MYLanguage.Col_InjectionWithdrawal
        GvTopUpNetWdl.Caption = MYLanguage.Col_TopUpOrNetWithdrawal
        GvTotalPlacement.Caption = MYLanguage.Col_TotalPlacement
        GvBankBalance.Caption = MYLanguage.Col_BankBalance
        GvRate.Caption = MYLanguage.Col_Rate
        GvPlacementType.Caption = MYLanguage.Col_PlacementType
        GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvFIDealer.Caption = MYLanguage.Col_FIDealer
        GvBankAccNo.Caption = MYLanguage.Col_BankAccNo
        GvPlaceDate.Caption = MYLanguage.Col_PlaceDate
        GvMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvOmnibusGroup2.Caption = MYLanguage.Col_OmnibusGroup
        GvFundCode2.Caption = MYLanguage.Col_FundCode
        GvCustodian2.Caption = MYLanguage.Col_Custodian
        GvCashAvailable2.Caption = MYLanguage.Col_CashAvailable
        GvInjectionWithdrawal2.Caption = MYLanguage.Col_InjectionWithdrawal
        GvPlacement2.Caption = MYLanguage.Col_Placement
        GvBankBalance2.Caption = MYLanguage.Col_BankBalance
        GvTenor.Caption = MYLanguage.Col_Tenor
        GvRemark.Caption = MYLanguage.Col_Remarks

        btnLoadAll.Text = MYLanguage.Btn_LoadFund
        btnMaturity.Text = MYLanguage.Btn_SettlementS
        btnGlobalLimit.Text = MYLanguage.Btn_GlobalLimit
        btnRefresh.Text = MYLanguage.Btn_RefreshCashAvailable
        btnNewPlace.Text = MYLanguage.Btn_NewPlacement
        btnNewGroup.Text = MYLanguage.Btn_NewGroup
        btnUpload.Text = MYLanguage.Btn_UploadS
        btnExcelUpload.Text = MYLanguage.Btn_ExcelUpload

        strNoRecord = MYLanguage.Str_NoRecord
        strInvalidStockCode = MYLanguage.Str_InvalidStockCode
        strRounding1 = MYLanguage.Str_NoRounding
        strRounding2 = MYLanguage.Str_Rounding2
        strRounding3 = MYLanguage.Str_Rounding3
        strMsgGlobalLimitBreach = MYLanguage.Str_MsgGlobalLimitBreach
        strMsgHdrGlobalLimitBreach = MYLanguage.Str_MsgHdrGlobalLimitBreach
        strMsgPlacementAlreadyPlaced = MYLanguage.Str_MsgPlacementAlreadyPlaced
        strMsgPlacementAborted = MYLanguage.Str_MsgPlacementAborted
        strMsgNegativePlacementNotAllow = MYLanguage.Str_MsgNegativePlacementNotAllow
        strMsgSelectFI = MYLanguage.Str_MsgSelectFI
        strMsgMaturity = MYLanguage.Str_MsgMaturity
        strMsgCashBreach = MYLanguage.Str_MsgCashBreach
        strMsgHdrCashBreach = MYLanguage.Str_MsgHdrCashBreach
        strMsgConfirmDeletePlacement = MYLanguage.Str_MsgConfirmDeletePlacement
        strDeleteConfirmation = MYLanguage.Str_DeleteConfirmation
        strMsgConfirmDeletePlacementGroup = MYLanguage.Str_MsgConfirmDeletePlacementGroup
        strScreenHdrOmnibusSettlement = MYLanguage.Str_ScreenHdrOmnibusSettlement
        strMsgTotal = MYLanguage.Str_MsgTotal
        strMsgUploadedSuccessful = MYLanguage.Str_MsgUploadedSuccessful
        strMsgBreachRecordAdded = MYLanguage.Str_MsgBreachRecordAdded
        strMsgPaymentEntityExist = MYLanguage.Str_MsgPaymentEntityExist
        strMsgDuplicateGroup = MYLanguage.Str_MsgDuplicateGroup

        ' Each tooltip is built by GetSuperTips from a pair of MYLanguage entries, one with the
        ' Stt prefix and one with Stc, for the same topic.
        CmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentEntity, MYLanguage.Stc_PaymentEntity)
        txtBalance.SuperTip = GetSuperTips(MYLanguage.Stt_BalanceOptions, MYLanguage.Stc_BalanceOptions)
        btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadPlacementFund, MYLanguage.Stc_LoadPlacementFund)
        btnMaturity.SuperTip = GetSuperTips(MYLanguage.Stt_UploadSettlement, MYLanguage.Stc_UploadSettlement)
        btnGlobalLimit.SuperTip = GetSuperTips(MYLanguage.Stt_ViewGlobalLimit, MYLanguage.Stc_ViewGlobalLimit)
        btnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_RefreshCashAvailable, MYLanguage.Stc_RefreshCashAvailable)
        btnNewPlace.SuperTip = GetSuperTips(MYLanguage.Stt_NewPlacementRow, MYLanguage.Stc_NewPlacementRow)
        btnNewGroup.SuperTip = GetSuperTips(MYLanguage.Stt_NewPlacementGroup, MYLanguage.Stc_NewPlacementGroup)
        btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_UploadPlacement, MYLanguage.Stc_UploadPlacement)
        btnExcelUpload.SuperTip = GetSuperTips(MYLanguage.Stt_GrpException, MYLanguage.Stc_GrpException)
    End Sub
    Public Sub New()
        Try

            ' Required by the Windows Form Designer
            InitializeComponent()
            ' The order here matters: the controls must exist before their text is set, and the
            ' handlers are attached only after the text is in place.
            ApplyUIText()

            ' These handlers are attached in code instead of with a Handles clause, so each
            ' constructed instance attaches them exactly once.
            AddHandler CmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            ' When HandleException returns False, the exception is swallowed and construction
            ' finishes, even though the control may be only partly set up.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The switch compares upper-cased names, so matching the control name ignores case. Only a
    ''' control named CmbFI loads anything, filling it with the "CUSTODIANSDF" list. Any other
    ''' lookup passed in is left unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)

            Case UCase("CmbFI")
                ' v_sKey is passed straight to QuickCMBLoad. A button press passes Nothing, while
                ' the new-value path passes the text the user typed.
                ModClientUtility.QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

        End Select
    End Sub

    ''' <summary>
    ''' Both branches do the same thing, so the Close button and every other button reload the list
    ''' and then open the popup. sender is typed as Object, so ShowPopup and the call to LoadCMB
    ''' bind at run time.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close) Then
                LoadCMB(sender)
                ' The popup opens only after LoadCMB has refilled the list, so it shows fresh
                ' data.
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string,
            ' so empty text skips the reload just as missing text does.
            If sender.Text <> Nothing Then
                ' The current text is sent on as the key, so the list is reloaded with that text.
                ' The lowercase "text" still resolves because late-bound member lookup ignores
                ' case.
                LoadCMB(sender, sender.text)
                sender.ShowPopup()

            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
End Class
