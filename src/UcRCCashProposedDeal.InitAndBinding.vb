' Sets up the proposed cash deal screen: localised captions and messages, a currency lookup, and a
' grid of placements. The placements either come from deals maturing on the chosen value date or
' are added by hand as new rows. The constructor applies the text and wires the currency combo.
' Init then sets the value date and currency that GridBinding reads when it downloads maturities
' into the shared table dt. GridBinding and NewPlacementBinding both give dt its extra working
' columns and bind it to GridControl1, so a new row can be appended to a loaded maturity list or
' can start an empty one.
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_CommonService
Imports FendarenServiceRef.RS_GenService
Imports FendarenServiceRef.RS_CashService
Imports FendarenMultilingual.RS_MultiLanguage

Partial Public Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl
#Region "Variable"
    ''' <summary>
    ''' Field initialisers run in declaration order when the control is created, before the
    ''' constructor body, so this business date is fixed for the control's lifetime and is ready for
    ''' the next line to use.
    ''' </summary>
    Dim dtTodayBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' One weekday after today's business date; Init uses it both as the earliest allowed value
    ''' date and as the default.
    ''' </summary>
    Dim dtNextBizDate As Date = FendarenServices.UtilityService.GetWeekDay(dtTodayBizDate, 1)
    ''' <summary>
    ''' When set, ApplyUIText replaces the interest wording with profit wording.
    ''' </summary>
    Dim bIslamicGlobalFlag As Boolean = CType(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"), Boolean)
    Dim RoundMultiple As Integer = CType(FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash"), Integer)
    Dim BalanceOption As Double = 0.0
    Dim BalanceBank As String = FendarenServices.UtilityService.GetCompanySetting("InjectionBank").ToUpper
    Dim PlacementDT As New DsProCshFo.FoCshProposeTrnDataTable
    ''' <summary>
    ''' Shared table behind GridControl1; GridBinding replaces it with the downloaded maturities,
    ''' and NewPlacementBinding appends manual rows to whichever table is current.
    ''' </summary>
    Dim dt As New DsProGenBo.pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealDataTable
    Dim cmbCashType As New RepositoryItemLookUpEdit
    Dim cmbCurCode As New RepositoryItemLookUpEdit
    Dim cmbCPCode As New RepositoryItemLookUpEdit
    Dim cmbFund As New RepositoryItemLookUpEdit
    Dim cmbBankAcc As New RepositoryItemLookUpEdit
    Dim cmbInject As New RepositoryItemCalcEdit
    Dim cmbTenure As New RepositoryItemSpinEdit
    Dim cmbRate As New RepositoryItemSpinEdit
    Dim cmbPE As New RepositoryItemLookUpEdit
    Dim riRollCombo As New RepositoryItemLookUpEdit
    Dim cmbAccruedValuation As New RepositoryItemLookUpEdit
    Dim strRounding100 As String = ""
    Dim strRounding1000 As String = ""
    ''' <summary>
    ''' These message strings stay empty until ApplyUIText fills them from the active language,
    ''' which the constructor does straight after InitializeComponent.
    ''' </summary>
    Dim strMsgNoMaturityRecord As String = ""
    Dim strMsgSecurityCodeNotFound As String = ""
    Dim strMsgPlacementAlreadyPlaced As String = ""
    Dim strMsgPlacementAborted As String = ""
    Dim strMsgBankBalanceGreaterZero As String = ""
    Dim strMsgKeyInBankAccDealer As String = ""
    Dim strMsgTotal As String = ""
    Dim strMsgInterestAdjustSuccessful As String = ""
    Dim strConfirmDelete As String = ""
    Dim strMsgConfirmDeletePlacement As String = ""
    Dim strMsgUploadedSuccessful As String = ""
    Dim strValueDate As String = ""
    Dim strMsgValueDate As String = ""
    Dim strCashRollOrNewPlacementFlag0 As String = ""
    Dim strCashRollOrNewPlacementFlag1 As String = ""
    Dim strCashRollOrNewPlacementFlag2 As String = ""
    Dim StrCmdCshValuation0 As String = ""
    Dim StrCmdCshValuation1 As String = ""
#End Region

    ''' <summary>
    ''' Reads every caption, button label, tooltip and message from MYLanguage, so it must run
    ''' before any message field is shown. The Islamic block comes last so that its profit wording
    ''' overwrites the interest wording set above.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.lblValueDate.Text = MYLanguage.Lbl_ValueDate
        Me.lblCurrency.Text = MYLanguage.Lbl_Currency

        Me.GvSelection.Caption = MYLanguage.Col_Select
        Me.GvFund.Caption = MYLanguage.Col_Fund
        Me.GvPrinciple.Caption = MYLanguage.Col_Principle
        Me.GvProfit.Caption = MYLanguage.Col_Interest
        Me.GvAdjustment.Caption = MYLanguage.Col_Adjustment
        Me.GvInjectionWithdrawal.Caption = MYLanguage.Col_InjectionWithdrawal
        Me.GvTotalPlacement.Caption = MYLanguage.Col_TotalPlacement
        Me.GvRate.Caption = MYLanguage.Col_Rate & "(%)"
        Me.GvTenor.Caption = MYLanguage.Col_Tenor
        Me.GvInterestDue.Caption = MYLanguage.Col_InterestDue
        Me.GvPlacementType.Caption = MYLanguage.Col_PlacementType
        Me.GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        Me.GvFIDealer.Caption = MYLanguage.Col_FIDealer
        Me.GvBankAcc.Caption = MYLanguage.Col_BankAccNo
        Me.GvTradeDate.Caption = MYLanguage.Col_TradeDate
        Me.GvValueDate.Caption = MYLanguage.Col_ValueDate
        Me.GvMaturityDate.Caption = MYLanguage.Col_MaturityDate
        Me.GvPaymentEntity.Caption = MYLanguage.Col_PaymentEntity
        Me.GvRemark.Caption = MYLanguage.Col_Remarks
        Me.GvAccruedValuation.Caption = MYLanguage.Col_CshAccVal
        Me.GvCurrencyCode.Caption = MYLanguage.Col_CurrencyCode

        Me.chkSelectAll.Text = MYLanguage.Str_SelectAll
        Me.btnLoadAll.Text = MYLanguage.Btn_LoadMaturity
        Me.btnUpload.Text = MYLanguage.Btn_Upload
        Me.btnNew.Text = MYLanguage.Btn_NewPlacement
        Me.btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        Me.MoneyMarketProposeTrn.Text = MYLanguage.str_MoneyMarketProposeTrn
        Me.btnEdit.Text = MYLanguage.Btn_EditS

        Me.strRounding100 = MYLanguage.Str_Rounding100
        Me.strRounding1000 = MYLanguage.Str_Rounding1000
        Me.strMsgNoMaturityRecord = MYLanguage.Str_MsgNoMaturityRecord
        Me.strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound
        Me.strMsgPlacementAlreadyPlaced = MYLanguage.Str_MsgPlacementAlreadyPlaced
        Me.strMsgPlacementAborted = MYLanguage.Str_MsgPlacementAborted
        Me.strMsgBankBalanceGreaterZero = MYLanguage.Str_MsgBankBalanceGreaterZero
        Me.strMsgKeyInBankAccDealer = MYLanguage.Str_MsgKeyInBankAccDealer
        Me.strMsgTotal = MYLanguage.Str_MsgTotal
        Me.strMsgInterestAdjustSuccessful = MYLanguage.Str_MsgInterestAdjustSuccessful
        Me.strConfirmDelete = MYLanguage.Str_ConfirmDelete
        Me.strMsgConfirmDeletePlacement = MYLanguage.Str_MsgConfirmDeletePlacement
        Me.strMsgUploadedSuccessful = MYLanguage.Str_MsgUploadedSuccessful
        Me.strValueDate = MYLanguage.Stt_ValueDate
        Me.strMsgValueDate = MYLanguage.Stc_ValueDate
        Me.strCashRollOrNewPlacementFlag0 = MYLanguage.Str_CashRollOrNewPlacementFlag0
        Me.strCashRollOrNewPlacementFlag1 = MYLanguage.Str_CashRollOrNewPlacementFlag1
        Me.strCashRollOrNewPlacementFlag2 = MYLanguage.Str_CashRollOrNewPlacementFlag2
        Me.StrCmdCshValuation0 = MYLanguage.Str_StrCmdCshValuation0
        Me.StrCmdCshValuation1 = MYLanguage.Str_StrCmdCshValuation1

        Me.chkSelectAll.SuperTip = GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)
        Me.btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadMaturity, MYLanguage.Stc_LoadMaturity)
        Me.btnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        Me.btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_UploadPlacement, MYLanguage.Stc_UploadPlacement)
        Me.btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_NewPlacementRow, MYLanguage.Stc_NewPlacementRow)
        Me.btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        Me.cmbCurrencyCode.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_Currency)

        If bIslamicGlobalFlag Then
            Me.GvProfit.Caption = MYLanguage.Col_Profit
            Me.GvInterestDue.Caption = MYLanguage.Col_ProfitDue
            Me.strMsgInterestAdjustSuccessful = MYLanguage.Str_MsgProfitAdjustSuccessful
        End If
    End Sub

    ''' <summary>
    ''' Any exception during setup goes to the presentation exception policy and is rethrown only
    ''' when that policy returns True. The two handlers make the currency combo reload its list on
    ''' button presses and on typed values.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()

            AddHandler cmbCurrencyCode.ButtonPressed, New ButtonPressedEventHandler(AddressOf cmbControl_ButtonPressed)
            AddHandler cmbCurrencyCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Maps the upper-cased control name to the lookup source passed to QuickCMBLoad, and forwards
    ''' v_sKey as given (Nothing when omitted). A control whose name matches none of the four cases
    ''' loads nothing. For example, a control named cmbCurrencyCode becomes CMBCURRENCYCODE and
    ''' loads CURRENCYSDF.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim sCmbName As String = UCase(v_ObjCmb.Name)

        Select Case sCmbName
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey)
            Case "CMBFI"
                QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey)
            Case "CMBTRUSTEE"
                QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey)
            Case "CMBCURRENCYCODE"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey)
        End Select
    End Sub

    ''' <summary>
    ''' Every button press reloads the list before the popup opens, so the popup shows entries as
    ''' they stand at that moment. Because sender is typed Object, ShowPopup is reached through late
    ''' binding.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Close Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            Else
                Call LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fires when typed text is not in the list. The text is passed as the lookup key so the reload
    ''' is narrowed to it, and then the popup reopens. Empty text skips both steps, because Visual
    ''' Basic treats Nothing as an empty string when comparing it with a string.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Must run before GridBinding, which reads the value date and currency set here. The minimum
    ''' keeps the value date from being set earlier than the next business day.
    ''' </summary>
    Public Sub Init()
        Try
            Me.dtValueDate.Properties.MinValue = dtNextBizDate
            Me.dtValueDate.DateTime = dtNextBizDate
            Me.cmbCurrencyCode.SetMyValue(FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))
            InitCMB()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub GridBinding()
        Dim strCashLink As String = ""
        GridControl1.DataSource = Nothing


        ' This clears only the table currently held, because the next line swaps in a new table
        ' from the service; the columns below are therefore added to that new table on each call.
        dt.Rows.Clear()

        dt = FendarenServices.CashService.DownloadMaturityProposeDeal(MdlGlobalVariable.g_CurrentCompanyID, Me.dtValueDate.DateTime, CType(Me.cmbCurrencyCode.EditValue, String))


        dt.Columns.Add(New Data.DataColumn("Selection", GetType(Boolean)))
        dt.Columns.Add(New Data.DataColumn("Tenure", GetType(Int32)))
        dt.Columns.Add(New Data.DataColumn("Injection", GetType(Decimal)))
        dt.Columns.Add(New Data.DataColumn("Total", GetType(Decimal)))
        dt.Columns.Add(New Data.DataColumn("TranIncomeAdj", GetType(Decimal)))
        dt.Columns.Add(New Data.DataColumn("DatePlaced", GetType(Date)))
        dt.Columns.Add(New Data.DataColumn("CashType", GetType(String)))
        dt.Columns.Add(New Data.DataColumn("CurrencyCode", GetType(String)))
        dt.Columns.Add(New Data.DataColumn("FIDealer", GetType(String)))
        dt.Columns.Add(New Data.DataColumn("Rate", GetType(Decimal)))
        dt.Columns.Add(New Data.DataColumn("New", GetType(Boolean)))
        dt.Columns.Add(New Data.DataColumn("InterestDue", GetType(Decimal)))
        dt.Columns.Add(New Data.DataColumn("ValueDate", GetType(Date)))
        dt.Columns.Add(New Data.DataColumn("LastProfit", GetType(Decimal)))
        dt.Columns.Add(New Data.DataColumn("FinancialInstitution", GetType(String)))
        dt.Columns.Add(New Data.DataColumn("Remarks", GetType(String)))
        dt.Columns.Add(New Data.DataColumn("RolloverFlag", GetType(Int32)))

        ' Each downloaded maturity becomes a rollover candidate: unselected, not new, tenure 0 and
        ' no injection. Its bank account is the one flagged DefaultedBankLoc=1 for the row's
        ' payment entity.
        For i As Integer = 0 To dt.Rows.Count - 1
            dt(i)("Selection") = False
            dt(i)("New") = False
            dt(i)("FIDealer") = ""
            ' The date editor's text is converted by the Date column on assignment.
            dt(i)("ValueDate") = dtValueDate.Text
            dt(i)("RolloverFlag") = 0
            dt(i)("qBankAccNo") = FendarenServices.UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf", "PaymentEntity", dt(i)("PaymentEntityLoc"), " and DefaultedBankLoc=1")
            dt(i)("Tenure") = 0
            dt(i)("Injection") = 0.0
            dt(i)("DatePlaced") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' Maturity is computed from the value date with the zero tenure set just above and the
            ' row's stock code.
            dt(i)("MaturityDate") = FendarenServices.UtilityService.GetWorkDayCash(CType(dt(i)("ValueDate"), Date), CType(dt(i)("Tenure"), Integer), dt(i).qStockCode)
            Dim Duration As Integer = 0
            ' The day-count basis is 365 when the row has no stock code; otherwise it is the Basis
            ' stored for the security whose cash link matches the stock code.
            If dt(i)("qStockCode") = "" Then
                Duration = 365
            Else
                Duration = CType(FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dt(i)("qStockCode"), ""), Integer)
            End If
            ' Interest earned over the old deal from purchase to maturity, rounded to 2 places
            ' away from zero. Example: face 1,000,000, PurchaseYTM 0.04, 30 days, basis 365 gives
            ' 1,000,000 × 0.04 × 30 / 365 = 3,287.671…, stored as 3,287.67.
            dt(i)("LastProfit") = Math.Round(Math.Abs(CType(dt(i)("UnitFaceValue") * dt(i)("PurchaseYTM") * DateDiff("d", dt(i)("PurchaseDate"), dt(i)("MaturityDate")) / Duration, Decimal)), 2, MidpointRounding.AwayFromZero)

            dt(i)("TranIncomeAdj") = 0
            ' Total is face value plus that profit, passed through GetRoundNum and then rounded to
            ' 2 places; it is the principal that InterestDue is computed on below.
            dt(i)("Total") = Math.Round(GetRoundNum(dt(i)("UnitFaceValue") + dt(i)("LastProfit")), 2, MidpointRounding.AwayFromZero)
            ' CashType is the first three characters of the stock code, or the whole code when it
            ' is shorter.
            dt(i)("CashType") = Microsoft.VisualBasic.Strings.Left(dt(i)("qStockCode").ToString, 3)

            ' The counterparty code is looked up with the part of the stock code that GetParam
            ' returns for separator "*" and index 3.
            strCashLink = FendarenCommonLib.ClassCommonLib.GetParam(dt(i)("qStockcode"), "*", 3).ToString
            dt(i)("FinancialInstitution") = FendarenServices.UtilityService.GetDesc("qCPCode", "aaCshCounterPartyPdf", "CshCP", strCashLink, "")

            ' Must run before the next line, while PurchaseYTM is still a fraction. With Total
            ' 1,003,287.67, rate 0.04, 30 days from value to maturity and basis 365, the result is
            ' 3,298.48.
            dt(i)("InterestDue") = Math.Round(Math.Abs(CType(dt(i)("Total") * dt(i)("PurchaseYTM") * DateDiff("d", dt(i)("ValueDate"), dt(i)("MaturityDate")) / Duration, Decimal)), 2, MidpointRounding.AwayFromZero)
            ' Converts the rate to a percentage for display (0.04 becomes 4), and Rate starts as a
            ' copy of it; from here on PurchaseYTM in dt holds the percentage.
            dt(i)("PurchaseYTM") = CDbl(dt(i)("PurchaseYTM") * 100)
            dt(i)("Rate") = dt(i)("PurchaseYTM")
            dt(i)("Remarks") = ""
            dt(i)("CurrencyCode") = Me.cmbCurrencyCode.EditValue

        Next

        ' With no maturities the grid stays unbound, since its data source was cleared at the top,
        ' and the no-maturity message is shown instead.
        If dt.Rows.Count > 0 Then

            GridControl1.DataSource = dt
            GridControl1.ForceInitialize()
            GridView1.BestFitColumns()
            InitCMB()
            Me.chkSelectAll.Checked = False

        Else
            MsgBox(strMsgNoMaturityRecord)
        End If
    End Sub

    ''' <summary>
    ''' Appends one hand-entered placement to dt and rebinds the grid. It works both on the empty
    ''' table the field starts with and on a loaded maturity list.
    ''' </summary>
    Public Sub NewPlacementBinding()

        Dim newRow As Data.DataRow = dt.NewpBoAAAPositionMstHstSelectByMaturityDateCashProposeDealRow

        ' The working columns are present only if GridBinding or an earlier call has already added
        ' them, so this check adds them the first time. This list also adds CashLeft.
        If Not dt.Columns.Contains("Selection") Then
            dt.Columns.Add(New Data.DataColumn("Selection", GetType(Boolean)))
            dt.Columns.Add(New Data.DataColumn("Tenure", GetType(Int32)))
            dt.Columns.Add(New Data.DataColumn("Injection", GetType(Decimal)))
            dt.Columns.Add(New Data.DataColumn("Total", GetType(Decimal)))
            dt.Columns.Add(New Data.DataColumn("TranIncomeAdj", GetType(Decimal)))
            dt.Columns.Add(New Data.DataColumn("CashLeft", GetType(Decimal)))
            dt.Columns.Add(New Data.DataColumn("DatePlaced", GetType(Date)))
            dt.Columns.Add(New Data.DataColumn("CashType", GetType(String)))
            dt.Columns.Add(New Data.DataColumn("CurrencyCode", GetType(String)))
            dt.Columns.Add(New Data.DataColumn("FIDealer", GetType(String)))
            dt.Columns.Add(New Data.DataColumn("Rate", GetType(Decimal)))
            dt.Columns.Add(New Data.DataColumn("New", GetType(Boolean)))
            dt.Columns.Add(New Data.DataColumn("InterestDue", GetType(Decimal)))
            dt.Columns.Add(New Data.DataColumn("ValueDate", GetType(Date)))
            dt.Columns.Add(New Data.DataColumn("LastProfit", GetType(Decimal)))
            dt.Columns.Add(New Data.DataColumn("FinancialInstitution", GetType(String)))
            dt.Columns.Add(New Data.DataColumn("Remarks", GetType(String)))
            dt.Columns.Add(New Data.DataColumn("RolloverFlag", GetType(Int32)))

        End If

        newRow("Selection") = False
        ' New = True is what separates this row from downloaded maturities, which GridBinding sets
        ' to False.
        newRow("New") = True
        newRow("FIDealer") = ""
        newRow("Tenure") = 1
        newRow("Injection") = 0
        newRow("Total") = 0
        newRow("qStockCode") = ""

        newRow("TranIncomeAdj") = 0
        newRow("DatePlaced") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' Purchase date equals the placement date, so a new row's term starts on today's business
        ' date.
        newRow("PurchaseDate") = newRow("DatePlaced")
        newRow("ValueDate") = Me.dtValueDate.Text
        ' Maturity is derived from the value date and the one-day tenure, using the empty stock
        ' code set above.
        newRow("MaturityDate") = FendarenServices.UtilityService.GetWorkDayCash(CType(newRow("ValueDate"), Date), CType(newRow("Tenure"), Integer), newRow("qStockCode"))
        newRow("CashType") = "RPC"
        ' The currency comes from the combo's displayed text, whereas GridBinding uses its
        ' EditValue.
        newRow("CurrencyCode") = CType(Me.cmbCurrencyCode, LookUpEdit).Text

        newRow("qFundCode") = ""
        newRow("PurchaseYTM") = 0.00
        newRow("Rate") = newRow("PurchaseYTM")
        newRow("FinancialInstitution") = ""
        newRow("qProductType") = "CSH"
        newRow("qBankAccNo") = ""
        newRow("ExchgRate") = 1
        newRow("UnitFaceValue") = 0
        newRow("PaymentEntityLoc") = ""
        newRow("LastProfit") = 0
        newRow("qMasterID") = "N/A"
        newRow("Remarks") = ""
        newRow("RolloverFlag") = 0
        ' New rows start with accrued valuation 1, while downloaded rows keep whatever the service
        ' returned.
        newRow("FoCshProposeAccruedValuation") = 1

        dt.Rows.Add(newRow)
        ' After the add the count is at least 1, so this block always runs. Focus then goes to row
        ' handle 0, the top row of the view.
        If dt.Rows.Count > 0 Then
            InitCMB()
            GridControl1.DataSource = dt
            GridControl1.ForceInitialize()
            GridView1.BestFitColumns()
            DirectCast(GridView1, GridView).FocusedRowHandle = 0
        End If
    End Sub


End Class
