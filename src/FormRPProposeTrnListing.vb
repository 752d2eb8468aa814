' Lists the proposed cash placement transactions for one value date and fund (or every fund), lets
' the user edit them in a grid, and saves or deletes the selected rows through the cash service.
' Init sets the filters, and btnList_Click calls GridBinding, which reloads DTDeal, adds
' client-only columns, derives Injection, InterestDue and the "% rate" text, then builds the grid
' editors in InitCMB. CellValueChanged keeps dependent cells in step as the user edits.
' btnUpdate_Click and btnDelete_Click work on the rows ticked in Selection and end by calling
' GridBinding again. ApplyUIText must run before InitCMB, because the flag lookup lists take their
' display text from strings that ApplyUIText fills.
Imports FendarenServiceRef

Public Class FormRPProposeTrnListing

#Region "Global Variable"
    ''' <summary>
    ''' Table bound to the grid; GridBinding replaces it on every reload, and chkSelectAll writes
    ''' Selection straight into it by data-source index.
    ''' </summary>
    Private DTDeal As New RS_RadarCash.DsProCshFo.FoCshProposeTrnDataTable

    Private PlacementDT As RS_RadarCash.DsProCshFo.FoCshProposeTrnDataTable
    ''' <summary>
    ''' These initializers run when the form is constructed, before the constructor body and its Try
    ''' block, so each one calls the service as the form is created and a failure here is not
    ''' handled by PresentationPolicy.
    ''' </summary>
    Public dtTodayBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Public dtNextBizDate As Date = FendarenServices.UtilityService.GetWeekDay(dtTodayBizDate, 1)
    Public bIncludeInterest As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("IncludeInterest"))
    ''' <summary>
    ''' Step used by GetRoundNum and GetRoundNumList: a value of 1 means plain rounding to two
    ''' decimals, and any other value means rounding to a multiple of it.
    ''' </summary>
    Public RoundMultiple As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash"))
    Public bIslamicGlobalFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")) 'Display Profit if islamic 

    ''' <summary>
    ''' Message and label texts start empty and are filled from MYLanguage by ApplyUIText; InitCMB
    ''' copies the flag texts into its lookup tables, so those must be set first.
    ''' </summary>
    Public strConfirmDelete As String = ""
    Public strMsgConfirmDeleteSelectedPlacement As String = ""
    Public strMsgDeleteSuccessful As String = ""
    Public strMsgTotal As String = ""
    Public strMsgSecurityCodeNotFound As String = ""
    Public strMsgHdrSecurityCodeNotFound As String = ""
    Public StrMsgSave As String = ""
    Public StrMsgSuccessful As String = ""
    Public StrMsgNoPlacementRecord As String = ""
    Public strMsgKeyInBankAccDealer As String = ""
    Public strMsgPlacementAborted As String = ""
    Public strCashRollOrNewPlacementFlag0 As String = ""
    Public strCashRollOrNewPlacementFlag1 As String = ""
    Public strCashRollOrNewPlacementFlag2 As String = ""
    Public StrCmdCshValuation0 As String = ""
    Public StrCmdCshValuation1 As String = ""

#End Region

#Region "Form Design"

    ''' <summary>
    ''' Grid cell editors; InitCMB fills and registers them, and GridView1_CustomRowCellEdit assigns
    ''' them to columns by field name.
    ''' </summary>
    Dim cmbCashType As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim cmbCPCode As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim cmbFund As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim cmbBankAcc As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim cmbInject As New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Dim cmbTenure As New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Dim cmbRate As New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Dim cmbPE As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim riRollCombo As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim cmbAccruedValuation As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim cmbSettCurrency As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit


#End Region

#Region "Event relative to Form"

    ''' <summary>
    ''' Captions are applied before the fund lookup is wired, so the two flag lookup lists built
    ''' later in InitCMB get their text. The fund lookup loads its list only when a button is
    ''' pressed or text is typed.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()

            ApplyUIText()

            ' Add any initialization after the InitializeComponent() call.
            AddHandler Me.cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler Me.cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try

    End Sub

    ''' <summary>
    ''' Only the fund lookup is handled; the name is upper-cased, so the match ignores case, and any
    ''' other control is left unchanged. v_sKey carries typed text from CmbControl_ProcessNewValue
    ''' and is Nothing for button presses.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)

            Case "CMBFUNDCODE"
                Call ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

        End Select
    End Sub
    ''' <summary>
    ''' The Delete button kind does nothing here, so the editor clears its value on its own; every
    ''' other button kind reloads the fund list and opens the popup.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Handle an event  
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then             ' Clear Event 
            Else
                Call LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))                              ' Others Event 
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try

    End Sub

    ''' <summary>
    ''' Text that is not in the list reloads the fund list filtered by that text and reopens the
    ''' popup, so the user can pick a matching entry.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try

    End Sub
    ''' <summary>
    ''' Sets captions, messages and tooltips from MYLanguage. Init calls it again, so it only
    ''' assigns values and is safe to repeat.
    ''' </summary>
    Private Sub ApplyUIText()


        Me.lblValueDate.Text = MYLanguage.Lbl_ValueDate
        Me.lblFund.Text = MYLanguage.Lbl_Fund

        'GridView
        Me.GvSelection.Caption = MYLanguage.Col_Select
        Me.GvFund.Caption = MYLanguage.Col_Fund
        Me.GvPrinciple.Caption = MYLanguage.Col_Principle
        Me.GvProfit.Caption = MYLanguage.Col_Interest
        Me.GvAdjustment.Caption = MYLanguage.Col_Adjustment
        Me.GvInjectionWithdrawal.Caption = MYLanguage.Col_InjectionWithdrawal
        Me.GvTotalPlacement.Caption = MYLanguage.Col_TotalPlacement
        Me.GvRate.Caption = MYLanguage.Col_Rate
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
        Me.GvSettCurrency.Caption = MYLanguage.Col_Currency

        'CheckEdit
        Me.chkSelectAll.Text = MYLanguage.Str_SelectAll

        Me.btnList.Text = MYLanguage.Btn_ListOnly
        Me.btnDelete.Text = MYLanguage.Btn_Delete
        Me.btnUpdate.Text = MYLanguage.Btn_Update

        GcProposeList.Text = MYLanguage.Hdr_EditTransaction
        Me.Text = MYLanguage.Hdr_ProposeTrnListing


        strConfirmDelete = MYLanguage.Str_ConfirmDelete
        strMsgConfirmDeleteSelectedPlacement = MYLanguage.Str_MsgConfirmDeleteSelectedPlacement
        strMsgDeleteSuccessful = MYLanguage.Str_MsgDeleteSuccessful
        strMsgTotal = MYLanguage.Str_MsgTotal
        strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound
        StrMsgSave = MYLanguage.Str_RecordSaved
        StrMsgSuccessful = MYLanguage.Str_Successful
        strMsgHdrSecurityCodeNotFound = MYLanguage.Str_MsgHdrSecurityCodeNotFound
        StrMsgNoPlacementRecord = MYLanguage.Str_MsgNoPlacementRecord
        strMsgKeyInBankAccDealer = MYLanguage.Str_MsgKeyInBankAccDealer
        strMsgPlacementAborted = MYLanguage.Str_MsgPlacementAborted
        strCashRollOrNewPlacementFlag0 = MYLanguage.Str_CashRollOrNewPlacementFlag0
        strCashRollOrNewPlacementFlag1 = MYLanguage.Str_CashRollOrNewPlacementFlag1
        strCashRollOrNewPlacementFlag2 = MYLanguage.Str_CashRollOrNewPlacementFlag2
        StrCmdCshValuation0 = MYLanguage.Str_StrCmdCshValuation0
        StrCmdCshValuation1 = MYLanguage.Str_StrCmdCshValuation1

        Me.chkSelectAll.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)
        Me.btnList.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        Me.btnDelete.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_DeletePlacement, MYLanguage.Stc_DeletePlacement)
        Me.btnUpdate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Update, MYLanguage.Stc_UpdateTrans)
        Me.dtValueDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        Me.cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)

        If bIslamicGlobalFlag = True Then   'Display Profit if Coislamicflag = 1
            Me.GvProfit.Caption = MYLanguage.Col_Profit
            Me.GvInterestDue.Caption = MYLanguage.Col_ProfitDue
        End If


    End Sub

    ''' <summary>
    ''' Resets the filters: value date to today's business date and fund to empty, which GridBinding
    ''' treats as every fund.
    ''' </summary>
    Public Sub Init()
        Try
            Me.ApplyUIText()

            Me.dtValueDate.DateTime = dtTodayBizDate

            Me.cmbFundCode.EditValue = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try

    End Sub

    ''' <summary>
    ''' Fills the lookup editors from the services and adds them to the grid's repository.
    ''' GridBinding calls it on each reload that returns rows, so the lists are fetched again each
    ''' time.
    ''' </summary>
    Public Sub InitCMB()

        Me.cmbCashType.DataSource = FendarenServices.SDFCashService.getAllCshType()
        Me.cmbCashType.DisplayMember = "CshTypeDesc"
        Me.cmbCashType.ValueMember = "qCshType"
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbCashType)

        Me.cmbCPCode.DataSource = FendarenServices.SDFCashService.GetCshCPList()
        Me.cmbCPCode.DisplayMember = "qCPCode"
        Me.cmbCPCode.ValueMember = "qCPCode"
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbCPCode)

        Me.cmbSettCurrency.DataSource = FendarenServices.SDFCommonService.GetCurrency()
        Me.cmbSettCurrency.DisplayMember = "qCurrencyCode"
        Me.cmbSettCurrency.ValueMember = "qCurrencyCode"
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbSettCurrency)

        Me.cmbFund.DataSource = FendarenServices.SDFTranService.GetAllFundList()
        Me.cmbFund.DisplayMember = "FundName"
        Me.cmbFund.ValueMember = "qFundCode"
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbFund)

        ' Default bank account list holds only accounts flagged DefaultedBankLoc=1;
        ' GridView1_ShownEditor swaps in a per-row list when the cell is edited.
        Me.cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf where DefaultedBankLoc=1")
        Me.cmbBankAcc.DisplayMember = "qBankAccNo"
        Me.cmbBankAcc.ValueMember = "qBankAccNo"
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbBankAcc)

        Me.cmbPE.DataSource = FendarenServices.UtilityService.GetDynamicData("select qNomineeCode,NomineeDesc from aaAAANomineeSdf")
        Me.cmbPE.DisplayMember = "qNomineeCode"
        Me.cmbPE.ValueMember = "qNomineeCode"
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbPE)


        ' Injection is typed or calculated with four decimals; the calculator opens only on
        ' double-click, so single clicks edit the number directly.
        Me.cmbInject.Precision = 4
        Me.cmbInject.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbInject)

        ' Tenor spin editor takes whole numbers from 1 upward.
        Me.cmbTenure.Increment = 1
        Me.cmbTenure.MinValue = 1
        Me.cmbTenure.IsFloatValue = False
        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbTenure)

        ' Builds an in-memory list for RolloverFlag: values 0, 1 and 2, each paired with one of
        ' the three localized texts.
        Dim CashRollOrNewPlacementFlagTable = New DataTable
        Dim CashRollOrNewPlacementFlag As DataColumn

        CashRollOrNewPlacementFlag = New DataColumn("RolloverFlag", GetType(Integer))
        Dim CashRollOrNewPlacementFlagName As DataColumn
        CashRollOrNewPlacementFlagName = New DataColumn("FlagName", GetType(String))

        CashRollOrNewPlacementFlagTable.Columns.Add(CashRollOrNewPlacementFlag)
        CashRollOrNewPlacementFlagTable.Columns.Add(CashRollOrNewPlacementFlagName)

        ' In VB, an upper bound of 2 gives three rows, 0 to 2, and the loop stores each index as
        ' that row's flag value.
        Dim rowsCashRollOrNewPlacementFlagTable(2) As DataRow
        For i As Integer = 0 To rowsCashRollOrNewPlacementFlagTable.Length - 1
            rowsCashRollOrNewPlacementFlagTable(i) = CashRollOrNewPlacementFlagTable.NewRow()
            rowsCashRollOrNewPlacementFlagTable(i)("RolloverFlag") = i


        Next

        rowsCashRollOrNewPlacementFlagTable(0)("FlagName") = strCashRollOrNewPlacementFlag0
        rowsCashRollOrNewPlacementFlagTable(1)("FlagName") = strCashRollOrNewPlacementFlag1
        rowsCashRollOrNewPlacementFlagTable(2)("FlagName") = strCashRollOrNewPlacementFlag2


        CashRollOrNewPlacementFlagTable.Rows.Add(rowsCashRollOrNewPlacementFlagTable(0))
        CashRollOrNewPlacementFlagTable.Rows.Add(rowsCashRollOrNewPlacementFlagTable(1))
        CashRollOrNewPlacementFlagTable.Rows.Add(rowsCashRollOrNewPlacementFlagTable(2))
        Me.riRollCombo.DataSource = CashRollOrNewPlacementFlagTable
        Me.riRollCombo.DisplayMember = "FlagName"
        Me.riRollCombo.ValueMember = "RolloverFlag"

        Me.GcProposeTrnList.RepositoryItems.Add(Me.riRollCombo)


        ' Same pattern for FoCshProposeAccruedValuation with two values, 0 and 1; the key column
        ' is named after the grid field so the lookup binds to it.
        Dim CashAccruedValuationFlagTable = New DataTable

        Dim CashAccruedValuationFlag As DataColumn
        Dim CashAccruedValuationFlagName As DataColumn

        CashAccruedValuationFlag = New DataColumn("FoCshProposeAccruedValuation", GetType(Integer))

        CashAccruedValuationFlagName = New DataColumn("FlagName", GetType(String))

        CashAccruedValuationFlagTable.Columns.Add(CashAccruedValuationFlag)
        CashAccruedValuationFlagTable.Columns.Add(CashAccruedValuationFlagName)

        ' Upper bound 1 gives two rows, with values 0 and 1.
        Dim rowscCashAccruedValuationFlagTable(1) As DataRow
        For i As Integer = 0 To rowscCashAccruedValuationFlagTable.Length - 1
            rowscCashAccruedValuationFlagTable(i) = CashAccruedValuationFlagTable.NewRow()
            rowscCashAccruedValuationFlagTable(i)("FoCshProposeAccruedValuation") = i

        Next

        rowscCashAccruedValuationFlagTable(0)("FlagName") = StrCmdCshValuation0
        rowscCashAccruedValuationFlagTable(1)("FlagName") = StrCmdCshValuation1

        CashAccruedValuationFlagTable.Rows.Add(rowscCashAccruedValuationFlagTable(0))
        CashAccruedValuationFlagTable.Rows.Add(rowscCashAccruedValuationFlagTable(1))

        Me.cmbAccruedValuation.DataSource = CashAccruedValuationFlagTable
        Me.cmbAccruedValuation.DisplayMember = "FlagName"
        Me.cmbAccruedValuation.ValueMember = "FoCshProposeAccruedValuation"

        Me.GcProposeTrnList.RepositoryItems.Add(Me.cmbAccruedValuation)

    End Sub

    ''' <summary>
    ''' Reloads the listing. It unbinds the grid first, fetches rows for the chosen fund and value
    ''' date, adds the editable client columns, fills them per row, and binds again only when there
    ''' are rows. When nothing is found it shows a message and leaves the grid empty.
    ''' </summary>
    Public Sub GridBinding()

        Me.GcProposeTrnList.DataSource = Nothing
        Dim valDate As Date = CDate(Me.dtValueDate.DateTime)

        ' An empty fund selection is replaced by the "%%" pattern before the service call, so the
        ' query is not limited to one fund.
        Dim fundcode As String = Me.cmbFundCode.EditValue
        If fundcode = "" Then
            fundcode = "%%"
        End If

        ' Clears the select-all box so it matches the fresh Selection values, which all start
        ' False.
        Me.chkSelectAll.Checked = False

        DTDeal.Rows.Clear()
        DTDeal = FendarenServices.RadarCashService.GetDataByFundAndValuedDate(fundcode, g_CurrentCompanyID, valDate)
        ' These columns are not part of the fetched data; they are added to each new table to hold
        ' selection, edits and derived values, and are read by the update and delete handlers.
        DTDeal.Columns.Add(New DataColumn("Selection", GetType(System.Boolean)))
        DTDeal.Columns.Add(New DataColumn("New", GetType(System.Boolean)))
        DTDeal.Columns.Add(New DataColumn("Adjustment", GetType(System.Decimal)))
        DTDeal.Columns.Add(New DataColumn("Injection", GetType(System.Decimal)))
        DTDeal.Columns.Add(New DataColumn("InterestDue", GetType(System.Decimal)))
        DTDeal.Columns.Add(New DataColumn("PaymentEntity", GetType(System.String)))
        DTDeal.Columns.Add(New DataColumn("CashType", GetType(System.String)))
        DTDeal.Columns.Add(New DataColumn("NewRate", GetType(System.String)))

        ' For each row, derives CashType from the stock code and sets Injection, InterestDue,
        ' PaymentEntity and NewRate. Stock codes built in this form take the form
        ' CashType*SettCurrency*counterparty, so the first three characters give back a
        ' three-letter cash type.
        For i As Integer = 0 To DTDeal.Rows.Count - 1
            DTDeal(i)("Selection") = False
            DTDeal(i)("New") = False
            DTDeal(i)("Adjustment") = 0
            ' CashType is up to the first three characters of qStockCode, and empty when the code
            ' is empty. The Injection below is rounded up with
            ' GetRoundNumList: FaceValue 1,012,500 less principal 1,000,000 less interest 2,450 is
            ' 10,050, which becomes 11,000 with RoundMultiple 1000.
            DTDeal(i)("CashType") = Strings.Left(DTDeal(i)("qStockCode").ToString, 3)

            ' Higher
            DTDeal(i)("Injection") = Math.Round(GetRoundNumList(DTDeal(i)("FaceValue") - DTDeal(i)("MaturityPrinciple") - DTDeal(i)("InterestRM")), 2, MidpointRounding.AwayFromZero)

            ' Day-count basis defaults to 365 and is looked up from the security's Basis only when
            ' the row has a stock code.
            Dim Basis As Integer = 365
            If DTDeal(i)("qStockCode") <> "" Then
                Basis = CInt(FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", CStr(DTDeal(i)("qStockCode")), ""))
            End If

            ' Interest is FaceValue × Rate × days from ValueDate to MaturityDate ÷ Basis, as a
            ' positive value rounded to cents. Example: 1,000,000 × 0.035 × 30 ÷ 365 = 2,876.712…,
            ' which becomes 2,876.71. Here Rate is a fraction; the edit handlers use NewRate ÷ 100
            ' instead.
            DTDeal(i)("InterestDue") = Math.Round(Math.Abs(CDec(DTDeal(i)("FaceValue") * DTDeal(i)("Rate") * DateDiff("d", DTDeal(i)("ValueDate"), DTDeal(i)("MaturityDate")) / Basis)), 2, MidpointRounding.AwayFromZero)
            ' Payment entity is taken from the row's source bank account, looked up among the
            ' defaulted accounts only.
            DTDeal(i)("PaymentEntity") = FendarenServices.UtilityService.GetDesc("PaymentEntity", "aaAAABankAccountSdf", "qBankAccNo", CStr(DTDeal(i)("SourceBankAccNo")), " and DefaultedBankLoc=1")
            ' The stored fraction is shown as percent text, for example 0.035 becomes "% 3.5". The
            ' update and edit code strip the leading "%" and spaces and divide by 100 to get the
            ' fraction back.
            Dim NewRate As Double = DTDeal(i)("Rate") * 100
            DTDeal(i)("NewRate") = "% " & NewRate
        Next

        ' InitCMB runs before binding so the repository editors exist when the grid asks for them.
        If DTDeal.Rows.Count > 0 Then
            Call Me.InitCMB()

            Me.GcProposeTrnList.DataSource = DTDeal

            Me.GcProposeTrnList.ForceInitialize()

            Me.GridView1.BestFitColumns()
            Me.GridView1.FocusedRowHandle = 0
        Else
            MsgBox(StrMsgNoPlacementRecord, MsgBoxStyle.Information, "")

        End If
    End Sub
    ''' <summary>
    ''' Lists the placements for the current filters.
    ''' </summary>
    Private Sub btnList_Click(sender As System.Object, e As System.EventArgs) Handles btnList.Click
        Try
            Me.GridBinding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes each selected grid row back to its stored proposal. The first selected row with no
    ''' bank account, or whose rebuilt security code is not found, stops the whole run with a
    ''' message. Rows saved before that point stay saved, and no success message or reload follows.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        Try
            Dim stockDefaultStockCde As String = ""
            Dim bRecSave As Boolean = False
            Dim iSelected As Integer = 0
            Dim dAdjustment As Double = 0
            ' Transaction code is "FP" for cash types FDI and FDC and "RP" for everything else; it
            ' is set again for each row.
            Dim StrStockCode_OS As String = "RP"

            With Me.GridView1
                For i As Integer = 0 To .RowCount - 1
                    ' Loops over view row handles, so it follows the grid's current row order and
                    ' reads the edited cell values.
                    If .GetRowCellValue(i, "Selection") = True Then

                        If .GetRowCellValue(i, "SourceBankAccNo") = "" Then
                            MsgBox(Me.strMsgKeyInBankAccDealer, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                            Exit Sub

                        End If

                        ' A zero Adjustment keeps the row's InterestRM; any other value replaces
                        ' it. The result is saved as InterestRM, the same rule CellValueChanged
                        ' uses to build FaceValue.
                        If CDec(.GetRowCellValue(i, "Adjustment")) = 0 Then
                            dAdjustment = .GetRowCellValue(i, "InterestRM")
                        ElseIf CDec(.GetRowCellValue(i, "Adjustment")) <> 0 Then
                            dAdjustment = .GetRowCellValue(i, "Adjustment")
                        End If

                        If .GetRowCellValue(i, "CashType") = "FDI" Or .GetRowCellValue(i, "CashType") = "FDC" Then
                            StrStockCode_OS = "FP"
                        Else
                            StrStockCode_OS = "RP"
                        End If

                        ' "% 3.5" becomes "3.5" here and is stored later as 3.5 ÷ 100 = 0.035.
                        Dim rateValue As Object = .GetRowCellValue(i, "NewRate")
                        Dim trimChars() As Char = {"%"c, " "c}
                        rateValue = rateValue.TrimStart(trimChars)
                        ' Security code is CashType*SettCurrency*counterparty code, with the
                        ' counterparty code taken from the first row the counterparty lookup
                        ' returns; an empty result makes the index fail, and the error goes to
                        ' PresentationPolicy.
                        Dim bankcpcode As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(.GetRowCellValue(i, "qCPCode")))(0).CshCP
                        stockDefaultStockCde = .GetRowCellValue(i, "CashType") + "*" + .GetRowCellValue(i, "SettCurrency") + "*" + bankcpcode

                        ' The save goes ahead only when that security code exists.
                        If FendarenServices.UtilityService.CheckRecExist("qStockCode", stockDefaultStockCde, "aaAAASecuritySdf", "") = True Then
                            Dim dtFoCshProposeTrn As New RS_RadarCash.DsProCshFo.FoCshProposeTrnDataTable

                            ' The stored record is reloaded by transaction ID and its fields
                            ' overwritten; if no record is found, nothing is written, but the row
                            ' still counts as saved below.
                            dtFoCshProposeTrn = FendarenServices.RadarCashService.GetFoCshProposeTrnByCshTrnID(CStr(.GetRowCellValue(i, "qCshTrnID")))

                            If dtFoCshProposeTrn.Rows.Count > 0 Then
                                dtFoCshProposeTrn(0).MaturityDate = CDate(.GetRowCellValue(i, "MaturityDate"))
                                dtFoCshProposeTrn(0).TradeDate = CDate(.GetRowCellValue(i, "TradeDate"))
                                dtFoCshProposeTrn(0).ValueDate = CDate(.GetRowCellValue(i, "ValueDate"))
                                dtFoCshProposeTrn(0).PayDate = CDate(.GetRowCellValue(i, "PayDate"))
                                dtFoCshProposeTrn(0).InterestRM = dAdjustment
                                dtFoCshProposeTrn(0).FaceValue = CDec(.GetRowCellValue(i, "FaceValue"))
                                dtFoCshProposeTrn(0).qCPCode = CStr(.GetRowCellValue(i, "qCPCode"))
                                dtFoCshProposeTrn(0).SettCurrency = CStr(.GetRowCellValue(i, "SettCurrency"))
                                dtFoCshProposeTrn(0).qCshType = CStr(.GetRowCellValue(i, "CashType"))
                                dtFoCshProposeTrn(0).qTrnCode = StrStockCode_OS
                                dtFoCshProposeTrn(0).FIDealer = CStr(.GetRowCellValue(i, "FIDealer"))
                                dtFoCshProposeTrn(0).qStockCode = CStr(.GetRowCellValue(i, "qStockCode"))
                                dtFoCshProposeTrn(0).Tenor = CInt(.GetRowCellValue(i, "Tenor"))
                                dtFoCshProposeTrn(0).SourceBankAccNo = CStr(.GetRowCellValue(i, "SourceBankAccNo"))
                                ' KeyInBy ends up as the current user's ID, because it is assigned
                                ' again below.
                                dtFoCshProposeTrn(0).KeyInBy = CStr(.GetRowCellValue(i, "KeyInBy"))
                                dtFoCshProposeTrn(0).RolloverFlag = CInt(.GetRowCellValue(i, "RolloverFlag"))
                                dtFoCshProposeTrn(0).Rate = rateValue / 100
                                ' Cost is FaceValue rounded down to RoundMultiple, and Proceed and
                                ' LiquidityProceed are its negative. Example with a multiple of
                                ' 1000: FaceValue 1,013,450 gives Cost 1,013,000 and Proceed
                                ' −1,013,000.
                                dtFoCshProposeTrn(0).Cost = Math.Round(GetRoundNum(.GetRowCellValue(i, "FaceValue")), 2, MidpointRounding.AwayFromZero)
                                dtFoCshProposeTrn(0).Proceed = Math.Round(GetRoundNum(.GetRowCellValue(i, "FaceValue")) * (-1), 2, MidpointRounding.AwayFromZero)
                                dtFoCshProposeTrn(0).LiquidityProceed = Math.Round(GetRoundNum(.GetRowCellValue(i, "FaceValue")) * (-1), 2, MidpointRounding.AwayFromZero)
                                dtFoCshProposeTrn(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                dtFoCshProposeTrn(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                dtFoCshProposeTrn(0).Remarks = CStr(.GetRowCellValue(i, "Remarks"))
                                dtFoCshProposeTrn(0).FoCshProposeAccruedValuation = CInt(.GetRowCellValue(i, "FoCshProposeAccruedValuation"))

                                FendarenServices.RadarCashService.UpdateFoCshProposeTrn(dtFoCshProposeTrn)
                            End If

                            ' Counts every selected row that passed both checks, whether or not a
                            ' stored record was found.
                            bRecSave = True
                            iSelected += 1

                        Else
                            System.Windows.Forms.MessageBox.Show(strMsgSecurityCodeNotFound, strMsgHdrSecurityCodeNotFound, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                    End If
                Next

                If bRecSave Then
                    ' The message is built as strMsgTotal, the count, then ") " and StrMsgSave.
                    MsgBox(strMsgTotal & iSelected & ") " & StrMsgSave, MsgBoxStyle.Information, StrMsgSuccessful)
                End If

                ' Reload so the grid shows the stored values and clears the selections.
                Me.GridBinding()
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the stored proposal for each selected row. The grid is reloaded
    ''' even when the user answers No, which also clears every tick.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Try
            If MsgBox(strMsgConfirmDeleteSelectedPlacement, MsgBoxStyle.YesNo, strConfirmDelete) = MsgBoxResult.Yes Then
                Dim bDeleteDeal As Boolean = False
                Dim iDeleted As Integer = 0
                Dim i As Integer = 0

                With Me.GridView1

                    For i = 0 To .RowCount - 1
                        ' A selected row whose record is not found is still counted as deleted.
                        If .GetRowCellValue(i, "Selection") = True Then
                            Dim dtFoCshProposeTrn As New RS_RadarCash.DsProCshFo.FoCshProposeTrnDataTable
                            dtFoCshProposeTrn = FendarenServices.RadarCashService.GetFoCshProposeTrnByCshTrnID(CStr(.GetRowCellValue(i, "qCshTrnID")))

                            If dtFoCshProposeTrn.Rows.Count > 0 Then
                                FendarenServices.RadarCashService.DeleteFoCshProposeDeal(dtFoCshProposeTrn)
                            End If

                            bDeleteDeal = True
                            iDeleted += 1

                        End If
                    Next
                End With

                If bDeleteDeal Then
                    MsgBox(strMsgTotal & iDeleted & strMsgDeleteSuccessful, MsgBoxStyle.OkOnly)
                End If
            End If
            Call Me.GridBinding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try

    End Sub
#End Region

#Region "GridView1"

    ''' <summary>
    ''' Gives each listed field its lookup or calculator editor; other columns keep the grid's
    ''' default editor. The editors are registered by InitCMB, which GridBinding runs before
    ''' binding.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        If e.Column.FieldName = "CashType" Then
            e.RepositoryItem = Me.cmbCashType
        End If


        If e.Column.FieldName = "qCPCode" Then
            e.RepositoryItem = Me.cmbCPCode
        End If

        If e.Column.FieldName = "SettCurrency" Then
            e.RepositoryItem = Me.cmbSettCurrency
        End If

        If e.Column.FieldName = "PaymentEntity" Then
            e.RepositoryItem = Me.cmbPE
        End If
        If e.Column.FieldName = "Injection" Then
            e.RepositoryItem = Me.cmbInject

        End If
        If e.Column.FieldName = "SourceBankAccNo" Then
            e.RepositoryItem = Me.cmbBankAcc
        End If
        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = Me.cmbFund
        End If
        If e.Column.FieldName = "RolloverFlag" Then
            e.RepositoryItem = Me.riRollCombo
        End If

        If e.Column.FieldName = "FoCshProposeAccruedValuation" Then
            e.RepositoryItem = Me.cmbAccruedValuation
        End If

    End Sub
    ''' <summary>
    ''' Sets Selection for every row the view currently shows. The view handle is mapped to its
    ''' index in DTDeal, so the right data rows change when the grid is sorted.
    ''' </summary>
    Private Sub chkSelectAll_CheckStateChanged(sender As System.Object, e As System.EventArgs) Handles chkSelectAll.CheckStateChanged

        Try


            Dim DataRowIndex As Integer

            If chkSelectAll.Checked = True Then
                For i As Integer = 0 To Me.GridView1.RowCount - 1
                    DataRowIndex = Me.GridView1.ViewRowHandleToDataSourceIndex(i)
                    DTDeal(DataRowIndex)("Selection") = True
                Next
            Else
                For i As Integer = 0 To Me.GridView1.RowCount - 1
                    DataRowIndex = Me.GridView1.ViewRowHandleToDataSourceIndex(i)
                    DTDeal(DataRowIndex)("Selection") = False
                Next
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try
    End Sub


    ''' <summary>
    ''' The order of these lines matters: each field is first given its default, then the qMasterID
    ''' test overrides it. qFundCode opens for editing only when qMasterID is "N/A". Adjustment
    ''' opens for every row except those.
    ''' </summary>
    Private Sub GridView1_ShowingEditor(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If view.FocusedColumn.FieldName = "qFundCode" Then e.Cancel = True
        If view.FocusedColumn.FieldName = "qFundCode" And view.GetRowCellValue(view.FocusedRowHandle, "qMasterID") = "N/A" Then
            e.Cancel = False
        End If


        If view.FocusedColumn.FieldName = "Adjustment" Then e.Cancel = False
        If view.FocusedColumn.FieldName = "Adjustment" And view.GetRowCellValue(view.FocusedRowHandle, "qMasterID") = "N/A" Then
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Each time the bank account editor opens, its list is replaced by the accounts of the row's
    ''' PaymentEntity, without the DefaultedBankLoc filter used in InitCMB. Quotes in the entity are
    ''' doubled so the SQL literal stays intact.
    ''' </summary>
    Private Sub GridView1_ShownEditor(sender As System.Object, e As System.EventArgs) Handles GridView1.ShownEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If view.FocusedColumn.FieldName = "SourceBankAccNo" Then
            Dim Look As DevExpress.XtraEditors.LookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.LookUpEdit)
            Dim selectBankLoc As String = CStr(view.GetRowCellValue(view.FocusedRowHandle, "PaymentEntity"))

            Look.Properties.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf where PaymentEntity='" & Replace(selectBankLoc, "'", "''") & "' ")

        End If

    End Sub
    ''' <summary>
    ''' Keeps dependent cells in step after an edit. SetRowCellValue raises this event again, so
    ''' edits cascade. Injection or Adjustment sets FaceValue, which recomputes InterestDue and the
    ''' proceeds. Counterparty, cash type or currency sets qStockCode, which recomputes
    ''' MaturityDate.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Tenor sets MaturityDate from ValueDate through the cash work-day service. InterestDue is
        ' then recomputed, and it must follow, because it reads the new MaturityDate.
        If e.Column.FieldName = "Tenor" Then
            ' A counterparty code of "N/A" sends "N/A" as the security code instead of the built
            ' one.
            Dim CPValue As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(view.GetRowCellValue(e.RowHandle, "qCPCode")))(0).CshCP
            Dim StockCodeValue As String = view.GetRowCellValue(e.RowHandle, "CashType") + "*" + view.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + CPValue
            If CPValue = "N/A" Then
                StockCodeValue = "N/A"
            End If

            Dim newRate As Object = view.GetRowCellValue(e.RowHandle, "NewRate")
            Dim trimChars() As Char = {"%"c, " "c}
            newRate = newRate.TrimStart(trimChars)

            Dim basis As Integer = 365
            If view.GetRowCellValue(e.RowHandle, "qStockCode") <> "" Then
                basis = CInt(FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", CStr(view.GetRowCellValue(e.RowHandle, "qStockCode")), ""))
            End If

            view.SetRowCellValue(e.RowHandle, "MaturityDate", FendarenServices.UtilityService.GetWorkDayCash(CDate(view.GetRowCellValue(e.RowHandle, "ValueDate")), CInt(e.Value), StockCodeValue))
            view.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec(view.GetRowCellValue(e.RowHandle, "FaceValue") * (newRate / 100) * DateDiff("d", view.GetRowCellValue(e.RowHandle, "ValueDate"), view.GetRowCellValue(e.RowHandle, "MaturityDate")) / basis)), 2, MidpointRounding.AwayFromZero))

        End If

        ' A rate edit recomputes InterestDue with the typed percent ÷ 100; "% 4" and "4" give the
        ' same result, since "%" and spaces are stripped.
        If e.Column.FieldName = "NewRate" Then
            Dim newRate As Object = e.Value
            Dim trimChars() As Char = {"%"c, " "c}
            newRate = newRate.TrimStart(trimChars)

            Dim basis As Integer = 365
            If view.GetRowCellValue(e.RowHandle, "qStockCode") <> "" Then
                basis = CInt(FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", CStr(view.GetRowCellValue(e.RowHandle, "qStockCode")), ""))
            End If
            view.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec(view.GetRowCellValue(e.RowHandle, "FaceValue") * (newRate / 100) * DateDiff("d", view.GetRowCellValue(e.RowHandle, "ValueDate"), view.GetRowCellValue(e.RowHandle, "MaturityDate")) / basis)), 2, MidpointRounding.AwayFromZero))

        End If


        ' New FaceValue is Injection + MaturityPrinciple + either Adjustment (when not zero) or
        ' InterestRM, rounded down to RoundMultiple. Example with a multiple of 1000: 11,000 +
        ' 1,000,000 + 2,450 = 1,013,450, which becomes 1,013,000.
        If e.Column.FieldName = "Injection" Then

            If CDec(view.GetRowCellValue(e.RowHandle, "Adjustment")) <> 0 Then

                view.SetRowCellValue(e.RowHandle, "FaceValue", GetRoundNum(CDbl(e.Value + view.GetRowCellValue(e.RowHandle, "MaturityPrinciple") + view.GetRowCellValue(e.RowHandle, "Adjustment"))))

            ElseIf CDec(view.GetRowCellValue(e.RowHandle, "Adjustment")) = 0 Then
                view.SetRowCellValue(e.RowHandle, "FaceValue", GetRoundNum(CDbl(e.Value + view.GetRowCellValue(e.RowHandle, "MaturityPrinciple") + view.GetRowCellValue(e.RowHandle, "InterestRM"))))

            End If
        End If

        ' Mirrors the Injection rule: a non-zero Adjustment takes the place of InterestRM in
        ' FaceValue, and setting it back to 0 brings InterestRM back in.
        If e.Column.FieldName = "Adjustment" Then

            If CDec(e.Value) <> 0 Then
                view.SetRowCellValue(e.RowHandle, "FaceValue", GetRoundNum(CDbl(e.Value + view.GetRowCellValue(e.RowHandle, "MaturityPrinciple") + view.GetRowCellValue(e.RowHandle, "Injection"))))

            ElseIf CDec(e.Value) = 0 Then
                view.SetRowCellValue(e.RowHandle, "FaceValue", GetRoundNum(CDbl(view.GetRowCellValue(e.RowHandle, "MaturityPrinciple") + view.GetRowCellValue(e.RowHandle, "Injection") + view.GetRowCellValue(e.RowHandle, "InterestRM"))))

            End If
        End If

        ' FaceValue changes recompute InterestDue, set Cost to Injection rounded down to
        ' RoundMultiple, and set Proceed and LiquidityProceed to its negative. btnUpdate_Click
        ' recomputes all three from FaceValue before saving, so the stored values differ from
        ' these.
        If e.Column.FieldName = "FaceValue" Then

            Dim qFundCode As String = CStr(view.GetRowCellValue(e.RowHandle, "qFundCode"))
            Dim FaceValue As Double = CDbl(view.GetRowCellValue(e.RowHandle, "FaceValue"))

            Dim newRate As Object = view.GetRowCellValue(e.RowHandle, "NewRate")
            Dim trimChars() As Char = {"%"c, " "c}
            newRate = newRate.TrimStart(trimChars)

            Dim basis As Integer = 365
            If view.GetRowCellValue(e.RowHandle, "qStockCode") <> "" Then
                basis = CInt(FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", CStr(view.GetRowCellValue(e.RowHandle, "qStockCode")), ""))
            End If

            view.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec(view.GetRowCellValue(e.RowHandle, "FaceValue") * (newRate / 100) * DateDiff("d", view.GetRowCellValue(e.RowHandle, "ValueDate"), view.GetRowCellValue(e.RowHandle, "MaturityDate")) / basis)), 2, MidpointRounding.AwayFromZero))

            view.SetRowCellValue(e.RowHandle, "LiquidityProceed", Math.Round((GetRoundNum(view.GetRowCellValue(e.RowHandle, "Injection"))) * (-1), 2, MidpointRounding.AwayFromZero))
            view.SetRowCellValue(e.RowHandle, "Proceed", Math.Round((GetRoundNum(view.GetRowCellValue(e.RowHandle, "Injection"))) * (-1), 2, MidpointRounding.AwayFromZero))
            view.SetRowCellValue(e.RowHandle, "Cost", Math.Round((GetRoundNum(view.GetRowCellValue(e.RowHandle, "Injection"))), 2, MidpointRounding.AwayFromZero))

        End If

        ' Changing the fund sets the row's PaymentEntity from the fund's PaymentEntityLoc, which
        ' in turn limits the bank account list in GridView1_ShownEditor.
        If e.Column.FieldName = "qFundCode" Then
            view.FocusedRowHandle = e.RowHandle

            For i As Integer = 0 To view.RowCount - 1
                If view.GetRowCellValue(i, "qFundCode") = view.GetRowCellValue(e.RowHandle, "qFundCode") Then
                    Dim TotalPlaced As Double
                    TotalPlaced += view.GetRowCellValue(i, "FaceValue")
                End If
            Next

            view.SetRowCellValue(e.RowHandle, "PaymentEntity", FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", CStr(e.Value), ""))
        End If

        ' The security code is rebuilt as CashType*SettCurrency*counterparty code, for example
        ' "FDI*USD*XYZ". It is stored only if it exists, which in turn refreshes MaturityDate;
        ' otherwise a message shows and the old qStockCode stays.
        If e.Column.FieldName = "qCPCode" Then
            Dim CPCode As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(view.GetRowCellValue(e.RowHandle, "qCPCode")))(0).CshCP
            Dim sTempStockCode As String = view.GetRowCellValue(e.RowHandle, "CashType") + "*" + view.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + CPCode

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", sTempStockCode, "aaAAASecuritySdf", "") Then
                view.SetRowCellValue(e.RowHandle, "qStockCode", sTempStockCode)

            Else
                MsgBox(strMsgSecurityCodeNotFound, MsgBoxStyle.OkOnly)

            End If
        End If

        ' Same rebuild and existence check as for a counterparty change, triggered by a new cash
        ' type.
        If e.Column.FieldName = "CashType" Then
            Dim CPValue As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(view.GetRowCellValue(e.RowHandle, "qCPCode")))(0).CshCP
            Dim sTempStockCode As String = view.GetRowCellValue(e.RowHandle, "CashType") + "*" + view.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + CPValue

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", sTempStockCode, "aaAAASecuritySdf", "") Then
                view.SetRowCellValue(e.RowHandle, "qStockCode", sTempStockCode)
            Else
                MsgBox(strMsgSecurityCodeNotFound, MsgBoxStyle.OkOnly)

            End If
        End If
        ' Same rebuild and existence check, triggered by a new settlement currency.
        If e.Column.FieldName = "SettCurrency" Then
            Dim CpValue As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(view.GetRowCellValue(e.RowHandle, "qCPCode")))(0).CshCP
            Dim sTempStockCode As String = view.GetRowCellValue(e.RowHandle, "CashType") + "*" + view.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + CpValue

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", sTempStockCode, "aaAAASecuritySdf", "") Then
                view.SetRowCellValue(e.RowHandle, "qStockCode", sTempStockCode)
            Else
                MsgBox(strMsgSecurityCodeNotFound, MsgBoxStyle.OkOnly)

            End If
        End If
        ' A new security code recomputes MaturityDate from ValueDate and Tenor, using the rebuilt
        ' code, or "N/A" when the counterparty code is "N/A". InterestDue is not recomputed here.
        If e.Column.FieldName = "qStockCode" Then
            Dim CpValue As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(view.GetRowCellValue(e.RowHandle, "qCPCode")))(0).CshCP
            Dim sTempStockCode As String = view.GetRowCellValue(e.RowHandle, "CashType") + "*" + view.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + CpValue

            If CpValue = "N/A" Then
                sTempStockCode = "N/A"
            End If
            view.SetRowCellValue(e.RowHandle, "MaturityDate", FendarenServices.UtilityService.GetWorkDayCash(CDate(view.GetRowCellValue(e.RowHandle, "ValueDate")), CInt(view.GetRowCellValue(e.RowHandle, "Tenor")), sTempStockCode))

        End If

    End Sub

    ''' <summary>
    ''' Rounds down to a multiple of RoundMultiple. Example with 1000: 10,600 ÷ 1000 = 10.6, which
    ''' rounds to 11 and gives 11,000. That is above 10,600, so one step is taken off, giving
    ''' 10,000. A value that is already a multiple comes back unchanged. Negative values move
    ''' further below zero: −10,050 becomes −11,000.
    ''' </summary>
    Private Function GetRoundNum(number As Double) As Double
        Dim Result As Double
        If RoundMultiple = 1 Then
            Result = Math.Round(number, 2, MidpointRounding.AwayFromZero)
        Else

            Dim tempVar As Double = 0
            tempVar = (CLng(Math.Round(number / RoundMultiple)) * RoundMultiple)

            ' Math.Round may land on either side of the value, so this test is what makes the
            ' result never exceed the input.
            If tempVar <= number Then
                Result = Math.Round(tempVar, 2, MidpointRounding.AwayFromZero)
            ElseIf tempVar > number Then
                Result = Math.Round(tempVar - RoundMultiple, 2, MidpointRounding.AwayFromZero)
            End If
        End If
        Return Result

    End Function

    ''' <summary>
    ''' Rounds up to a multiple of RoundMultiple, the mirror of GetRoundNum. Example with 1000:
    ''' 10,600 gives 11,000 straight from Math.Round, while 10,400 rounds to 10,000 and then gets
    ''' one step added, giving 11,000.
    ''' </summary>
    Private Function GetRoundNumList(number As Double) As Double
        Dim Result As Double
        If RoundMultiple = 1 Then
            Result = Math.Round(number, 2, MidpointRounding.AwayFromZero)
        Else

            Dim tempVar As Double = 0
            tempVar = (CLng(Math.Round(number / RoundMultiple)) * RoundMultiple)

            ' When the nearest multiple is below the input, one step is added so the result is
            ' never less than the input.
            If tempVar < number Then
                Result = Math.Round(tempVar + RoundMultiple, 2, MidpointRounding.AwayFromZero)
            ElseIf tempVar >= number Then
                Result = Math.Round(tempVar, 2, MidpointRounding.AwayFromZero)
            End If
        End If
        Return Result

    End Function

#End Region

End Class
