' Sets up the roll transaction control's starting field values, loads its captions, list items and
' tooltips from MYLanguage, and wires the four lookup combos to two shared handlers. The
' constructor runs InitializeComponent first so every control exists, then Initialize, then
' ApplyUIText, and attaches the combo handlers last. Both handlers pass the sender to LoadCmbCtrl
' and then open its popup: the ellipsis button passes Nothing and typed text passes the text.
' Exceptions go to ExceptionPolicy under "PresentationPolicy" and are rethrown only when it
' returns True.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenControls

Partial Public Class UcRPRollTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim bChkAccInt As Boolean = True
    ''' <summary>
    ''' Field initializers run before the constructor body, so the role check is made once for each
    ''' new instance.
    ''' </summary>
    Dim sRole As Boolean = ModClientUtility.CheckUserRole("Administrator")
    ''' <summary>
    ''' This service call also runs during construction, so if it throws, New fails before
    ''' InitializeComponent is reached.
    ''' </summary>
    Dim dtRollCheckDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.getRollCheckDate()
    Dim iRollIndex As Integer = -1
    Dim sAddProcess As String = ""

    Public Sub New()
        InitializeComponent()
        ' ApplyUIText comes after Initialize and InitializeComponent because it overwrites list
        ' entries by index, and those entries must already exist.
        Initialize()
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        ' Each of the four lookup combos shares one ProcessNewValue handler, and the sender tells
        ' the handler which combo to reload.
        AddHandler cmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbAssetAccType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbFundGroup.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        ' The ButtonPressed wiring mirrors the ProcessNewValue wiring above, with one shared
        ' handler for all four combos.
        AddHandler cmbFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbAssetAccType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbFundGroup.ButtonPressed, AddressOf ComboControl_ButtonPressed

    End Sub

    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_RollType
        LabelControl2.Text = MYLanguage.Lbl_StartDate
        LabelControl3.Text = MYLanguage.Lbl_EndDate
        LabelControl4.Text = MYLanguage.Lbl_FundCode
        LabelControl5.Text = MYLanguage.Lbl_StockCode
        LabelControl9.Text = MYLanguage.Lbl_StockCycle
        LabelControl7.Text = MYLanguage.Lbl_ExpensesFlag
        LabelControl10.Text = MYLanguage.Lbl_GSTExpenseFlag
        LabelControl6.Text = MYLanguage.Lbl_AssetAccType
        lblAddProcess.Text = MYLanguage.Lbl_AdditionalProcess

        BtnRolling.Text = MYLanguage.Btn_Roll

        ' The group caption joins two localised strings with a literal "|", so the text shown is,
        ' for example, "Warning|Status".
        GrpWarn.Text = MYLanguage.Str_Warning & "|" & MYLanguage.Col_Status
        GrpRoll.Text = MYLanguage.Hdr_PleaseSelectRollingTypeAndDetails

        ' Assigning by index replaces the designer's item in place, so the designer must define at
        ' least two items; a missing index throws ArgumentOutOfRangeException.
        cboStockCycle.Properties.Items(0) = MYLanguage.Str_Cycle1
        cboStockCycle.Properties.Items(1) = MYLanguage.Str_Cycle2

        cboExpFlag.Properties.Items(0) = MYLanguage.Str_IncludeInCost
        cboExpFlag.Properties.Items(1) = MYLanguage.Str_ExpenseOut

        cboGSTExpFlag.Properties.Items(0) = MYLanguage.Str_IncludeInCost
        cboGSTExpFlag.Properties.Items(1) = MYLanguage.Str_ExpenseOut

        ' These eight positions line up with the numbering 1 to 8 in lblInfo below, so Items(0) is
        ' "1. Roll Trial Balance" and Items(7) is "8. Diminution"; reordering one means changing
        ' the other.
        cboRollType.Properties.Items(0) = MYLanguage.Str_TrialBalance
        cboRollType.Properties.Items(1) = MYLanguage.Str_RollGains
        cboRollType.Properties.Items(2) = MYLanguage.Str_RollNAV
        cboRollType.Properties.Items(3) = MYLanguage.Str_Transactions
        cboRollType.Properties.Items(4) = MYLanguage.Col_Valuation
        cboRollType.Properties.Items(5) = MYLanguage.Str_Others
        cboRollType.Properties.Items(6) = MYLanguage.Str_AdHocUpload
        cboRollType.Properties.Items(7) = MYLanguage.Str_Diminution

        ' Radio group items are relabelled through Description, so their stored values stay as the
        ' designer set them and only the visible text changes.
        rgTran.Properties.Items(0).Description = MYLanguage.Str_Equity
        rgTran.Properties.Items(1).Description = MYLanguage.Str_Bond
        rgTran.Properties.Items(2).Description = MYLanguage.Str_Cash
        rgTran.Properties.Items(3).Description = MYLanguage.Str_Derivative
        rgTran.Properties.Items(4).Description = MYLanguage.Str_RollFWD
        rgTran.Properties.Items(5).Description = MYLanguage.Str_Swap
        rgTran.Properties.Items(6).Description = MYLanguage.Hdr_LinkedNote
        rgTran.Properties.Items(7).Description = MYLanguage.Str_RollSBL

        rgValuation.Properties.Items(0).Description = MYLanguage.Str_EQTValuation
        rgValuation.Properties.Items(1).Description = MYLanguage.Str_BondValuation
        rgValuation.Properties.Items(2).Description = MYLanguage.Str_CashValuation
        rgValuation.Properties.Items(3).Description = MYLanguage.Str_DerivativeValuation
        rgValuation.Properties.Items(4).Description = MYLanguage.Str_FWDValuation
        rgValuation.Properties.Items(5).Description = MYLanguage.Str_SwapValuation
        rgValuation.Properties.Items(6).Description = MYLanguage.Str_LNKValuation
        rgValuation.Properties.Items(7).Description = MYLanguage.Str_SBLValuation
        rgValuation.Properties.Items(8).Description = MYLanguage.Str_BidPriceValuation

        rgOthers.Properties.Items(0).Description = MYLanguage.Str_EQTExpenses
        rgOthers.Properties.Items(1).Description = MYLanguage.Str_ChangeAssetAccType
        rgOthers.Properties.Items(2).Description = MYLanguage.Str_CashFXAvgCost
        rgOthers.Properties.Items(3).Description = MYLanguage.Str_RollExchange
        rgAdHocUpload.Properties.Items(0).Description = MYLanguage.Str_AdhocPriceUpload
        rgAdHocUpload.Properties.Items(1).Description = MYLanguage.Str_AdhocBetaUpload
        rgAdHocUpload.Properties.Items(2).Description = MYLanguage.Str_AdhocIndexUpload
        rgAdHocUpload.Properties.Items(3).Description = MYLanguage.Str_AdhocIssuerSizeUpdate
        rgAdHocUpload.Properties.Items(4).Description = MYLanguage.Str_UploadPriceDP
        rgAdHocUpload.Properties.Items(5).Description = MYLanguage.Str_UploadSCBPVC
        rgAdHocUpload.Properties.Items(6).Description = MYLanguage.Str_UploadSCBCVC
        rgAdHocUpload.Properties.Items(7).Description = MYLanguage.Str_RatingUpdBndWeb

        rgDiminution.Properties.Items(0).Description = MYLanguage.Str_CashDiminution
        rgDiminution.Properties.Items(1).Description = MYLanguage.Str_BondDiminution

        ' The additional-process list reuses the first three roll-type strings: Trial Balance,
        ' Gains and NAV.
        chkAddProcess.Items(0).Description = MYLanguage.Str_TrialBalance
        chkAddProcess.Items(1).Description = MYLanguage.Str_RollGains
        chkAddProcess.Items(2).Description = MYLanguage.Str_RollNAV


        ' This help text is a fixed English literal rather than a MYLanguage string, and every {0}
        ' becomes vbCrLf, so each numbered entry and each "  - " example starts on its own line.
        lblInfo.Text = String.Format("Roll Type:{0}1. Roll Trial Balance{0}2. Roll Gains{0}3. Roll NAV{0}4. Roll Transactions: Roll by product.For Example:{0}  - Roll Equity{0}  - Roll Bond{0}  - Roll Cash{0}  - etc.{0}5. Roll Valuations: Re-Valuation by Product.For Example:{0}  - Equity Valuation{0}  - Bond Valuation{0}  - Cash Valuation{0}  - etc.{0}6. Others: Other processes{0}7. Ad Hoc Upload: Ad hoc data upload into the system.For Example:{0}  - Price{0}  - Index{0}  - Beta{0}  - Issuer Size{0}  -   etc.{0}8. Diminution : Calculate Diminution on Master Record", vbCrLf)
        ' Each control gets a super tip built from a matching Stt_ and Stc_ resource pair with the
        ' same suffix.
        cboRollType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RollType, MYLanguage.Stc_RollType)
        dtpStartdate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cboStockCycle.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
        cmbAssetAccType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AssetAccType, MYLanguage.Stc_AssetAccType)
        BtnRolling.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Roll, MYLanguage.Stc_Roll)
        cboExpFlag.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ExpFlag, MYLanguage.Stc_ExpFlag)
        cboGSTExpFlag.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTExpFlag, MYLanguage.Stc_GSTExpFlag)
        chkAddProcess.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RollAddProcess, MYLanguage.Stc_RollAddProcess)
        cmbFundGroup.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundGroupCode, MYLanguage.Stc_FundGroupCode)
    End Sub

    ''' <summary>
    ''' Besides the AddHandler wiring, this method also names cmbFundCode.ButtonPressed in its
    ''' Handles clause.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        Try
            ' Only the ellipsis button reloads the list, so any other button kind on the combo
            ' does nothing here.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' Passing Nothing as the second argument to LoadCmbCtrl means no typed text is
                ' sent; showpopup is then called late-bound on the Object sender.
                LoadCmbCtrl(sender, Nothing)
                sender.showpopup()
            End If
        Catch ex As Exception
            ' HandleException decides whether the error is swallowed or rethrown, and the bare
            ' Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handler runs when the combo's typed text is not one of its items, and it reloads the
    ''' list using that text.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' An empty text skips both the reload and the popup, so clearing the box does not
            ' trigger LoadCmbCtrl.
            If sender.text <> vbNullString Then
                ' sender.text is read late-bound, so a sender without a text member raises an
                ' exception that the Catch block below receives.
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
