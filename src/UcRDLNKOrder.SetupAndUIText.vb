' Sets up the linked-note/DCI order entry control, gives its labels, tooltips and grid captions
' their localized text, and resets the form to a blank new order. The constructor fixes the
' control's text first, then wires the shared combo handlers, defines the order-grid column spec
' in sCol, fills the control groups, and then calls HandleWSAppearance and Initialize. Initialize
' rebuilds DTLNKOrder from sCol every time it runs, so the spec must be set before the first call.
' The business date and wholesale flag are fetched once, when the control is built, and are then
' reused for its whole lifetime.
Imports FendarenBusiness
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.WinExplorer
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports FendarenMultilingual

Partial Public Class UcRDLNKOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fetched once when the control is constructed, and Initialize copies it into the trade date
    ''' on every reset, so a long-lived control keeps the date it started with.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Decides in ApplyUIText whether the grid and labels use client wording or fund wording.
    ''' </summary>
    Dim bWholeSale As Boolean = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    Dim bNew As Boolean = True
    ''' <summary>
    ''' Converted from the string literal into a Date when the control is created.
    ''' </summary>
    Dim dtDefaultDate As Date = "1-Jan-3000"
    Dim iSpot As Integer
    Dim iFwd As Integer
    Dim DTLNKOrder As DataTable = New DataTable

#Region "LNK Info"

#End Region

    Public Sub New()
        InitializeComponent()
        ApplyUIText()

        ' Every lookup combo shares the same two handlers, so those handlers must work out which
        ' combo raised the event from the sender.
        AddHandler cmbCP.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbBaseCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBaseCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCurrencyPair.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCurrencyPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUnderlyingAsset.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbUnderlyingAsset.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbSettCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbSettCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Entries are separated by "|", and some carry extra comma-separated parts after the
        ' column name, such as a type and a value, which QuickDTColumn reads. The field is kept
        ' because Initialize rebuilds the table from the same spec.
        sCol = "qFundCode|OrderPrincipalAmt,Double,0|OrderYield,Double,0|qRepresentativeID|ClientType|"
        sCol &= "ClientRegion|WSProfit,Double,0|qLnkTrnID|qInstructionID|Uploaded|EmailStatus|Status|"
        sCol &= "UploadStatus|Veto,Boolean|VetoErr"
        QuickDTColumn(DTLNKOrder, sCol)

        ' These groups are filled before HandleWSAppearance and Initialize run, so anything those
        ' calls read from them is already set.
        objValidate = {cmbBaseCurr, txtAltCurrency, cmbCurrencyPair, txtTenor}
        objWS = {btnInstruction}
        objWSGrid = {gccFundCode, gccRepresentative, gccOrderAmount, gccOrderYield, _
                     gccWSProfit, gccClientType, gccClientRegion, gccInstructionID, gccVetoErr}
        objGrid = {gccFundCode, gccOrderAmount, gccVetoErr}

        ' Starts on the first option, Linked Note, which matches the "DLN" derivative type set
        ' just below.
        rdgLinkedType.SelectedIndex = 0
        sDerType = "DLN"
        HandleWSAppearance()
        Initialize()
    End Sub

    ''' <summary>
    ''' Reads every caption from the language object in MainMdl. Most tooltips are built by
    ''' GetSuperTips from a title string and a content string.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim str As Class_EN_US = MainMdl.MYLanguage

        lblCP.Text = str.Lbl_CounterParty
        lblBaseCurrency.Text = str.Lbl_BaseCurrency
        lblAltCurrency.Text = str.Lbl_AlternateCurrency
        lblTradeDate.Text = str.Lbl_TradeDate
        lblPrincipalAmt.Text = str.Lbl_TotPrincipalAmt
        lblWSYield.Text = str.Lbl_YieldToBank
        lblSpotPrice.Text = str.Lbl_SpotPrice
        lblPipSpread.Text = str.Stt_Spread & "/" & str.Lbl_PipSpread
        lblRemarks.Text = str.Lbl_Remarks
        lblCP.Text = str.Lbl_CounterParty
        lblDealer.Text = str.Lbl_Dealer
        lblTenor.Text = str.Lbl_TenorDays
        lblStrikePrice.Text = str.Lbl_StrikePrice
        lblCurrencyPair.Text = str.Lbl_CurrencyPair
        lblOrderID.Text = str.Lbl_OrderGrpId
        lblTreasuryDealer.Text = str.Lbl_TreasuryDealer
        lblUnderlyingAsset.Text = str.Lbl_UnderlyingAsset
        lblSettleCurr.Text = str.Lbl_SettleCurrency
        lblPriceMultiple.Text = str.Lbl_Multiplier
        LblExcelBasis.Text = str.Lbl_ExcelBasis
        lblLNPrice.Text = str.Lbl_LNPrice

        btnClear.Text = str.Btn_Clear
        btnCancel.Text = str.Btn_Cancel
        btnSave.Text = str.Btn_Save
        btnList.Text = str.Stt_List
        btnInstruction.Text = str.Btn_Instruction

        grpDCIDetails.Text = str.Hdr_LNKOrder
        grpOtherDetails.Text = str.Hdr_RelatedInformation
        grpOrderAllo.Text = str.Stt_StockAllocation
        xtpLinkedNote.Text = str.Hdr_LinkedNote
        xtpDCI.Text = str.Hdr_DCI
        rdgLinkedType.Properties.Items(0).Description = str.Hdr_LinkedNote
        rdgLinkedType.Properties.Items(1).Description = str.Hdr_DCI

        btnClear.SuperTip = GetSuperTips(str.Stt_Clear, str.Stc_Clear)
        btnSave.SuperTip = GetSuperTips(str.Stt_Save, str.Stc_Save)
        btnCancel.SuperTip = GetSuperTips(str.Btn_Cancel, str.Stc_CancelTransaction)
        btnList.SuperTip = GetSuperTips(str.Stt_List, str.Stc_List)
        btnInstruction.SuperTip = GetSuperTips(str.Btn_Instruction, str.Str_InstructionList)

        cmbCP.SuperTip = GetSuperTips(str.Stt_CounterParty, str.Stc_CounterParty)
        dtpTradeDate.SuperTip = GetSuperTips(str.Stt_TradeDate, str.Stc_TradeDate)
        cmbBaseCurr.SuperTip = GetSuperTips(str.Stt_BaseCurrency, str.Stc_BaseCurrency)
        txtAltCurrency.SuperTip = GetSuperTips(str.Stt_AlternateCurrency, str.Stc_AlternateCurrency)
        calcPrincipalAmt.SuperTip = GetSuperTips(str.Stt_Amount, str.Stc_Amount)
        calcWSYield.SuperTip = GetSuperTips(str.Stt_YieldToBank, str.Stc_YieldToBank)
        txtTenor.SuperTip = GetSuperTips(str.Stt_Tenor, str.Stc_TenorDays)
        calcSpotPrice.SuperTip = GetSuperTips(str.Stt_SpotPrice, str.Stc_SpotPrice)
        txtStockCode.SuperTip = GetSuperTips(str.Stt_StockCode, str.Stt_StockCode)
        calcStrikePrice.SuperTip = GetSuperTips(str.Stt_StrikePrice, str.Stc_StrikePrice)
        cmbCurrencyPair.SuperTip = GetSuperTips(str.Stt_CurrencyPair, str.Stc_CurrencyPair)
        txtTreasuryDealer.SuperTip = GetSuperTips(str.Stt_TreasuryDealer, str.Stc_TreasuryDealer)
        mmRemakrs.SuperTip = GetSuperTips(str.Stt_Remarks, str.Stc_Remarks)
        cmbSettCurr.SuperTip = GetSuperTips(str.Stt_SettlementCurrency, str.Stc_SettlementCurrency)
        cmbUnderlyingAsset.SuperTip = GetSuperTips(str.Stt_UnderlyingAsset, str.Stc_UnderlyingAsset)
        calcPriceMultiple.SuperTip = GetSuperTips(str.Stt_Multiplier, str.Stc_Multiplier)
        cmbExcelBasis.SuperTip = GetSuperTips(str.Stt_ExcelBasis, str.Stc_ExcelBasis)
        ' Unlike the other tooltips, this one is fixed English text and is not taken from the
        ' language object.
        btnRefresh.SuperTip = GetSuperTips("Refresh Veto Check", "Click to Refresh Veto Checking")

        ' In wholesale mode the grid's key column and yield column refer to clients and client
        ' yield. Otherwise they refer to funds and plain yield. The chosen names are stored in
        ' sFundClientName and sFundClientCode for use outside this method.
        If bWholeSale Then
            sFundClientName = str.Col_ClientName
            sFundClientCode = str.Col_ClientCode
            lblStockCode.Text = MainMdl.MYLanguage.Col_Reference + ":"
            gccOrderYield.Caption = str.Col_YieldToClient
        Else
            sFundClientName = str.Col_FundName
            sFundClientCode = str.Col_FundCode
            lblStockCode.Text = MainMdl.MYLanguage.Lbl_StockCode
            gccOrderYield.Caption = str.Col_Yield
        End If
        ' Must come after the branch above, because it takes whichever code caption was chosen
        ' there.
        gccFundCode.Caption = sFundClientCode
        gccClientRegion.Caption = str.Col_Penang
        gccClientType.Caption = str.Col_TempatanAsing
        gccRepresentative.Caption = str.Col_PCM
        gccOrderAmount.Caption = str.Col_PrincipalAmt
        gccInstructionID.Caption = str.Col_InstructionID
        gccLnkTrnID.Caption = str.Col_TranID
        gccUploaded.Caption = str.Col_Status
        gccEmailStatus.Caption = str.Col_EmailStatus
        gccStatus.Caption = str.Col_Status
        gccUploadStatus.Caption = str.Col_Uploaded
        gccWSProfit.Caption = str.Col_WSProfit
        gccVetoErr.Caption = str.Col_Veto
        ' Stores the status words as fields so that other code can compare or show them in the
        ' same language.
        sPending = str.Col_Pending
        sUploaded = str.Col_Uploaded
        sFailed = str.Col_Failed
        str = Nothing

    End Sub

    ''' <summary>
    ''' Returns the form to a blank new order: a fresh, empty order table, cleared inputs and
    ''' combos, default numbers, the current user as dealer, and one starting grid row.
    ''' </summary>
    Private Sub Initialize()

        ' Unbinds the grid before replacing the table, so the grid never stays bound to the old
        ' DataTable once the new one exists.
        gcLNKOrder.DataSource = Nothing
        DTLNKOrder = New DataTable
        QuickDTColumn(DTLNKOrder, sCol)
        gcLNKOrder.DataSource = DTLNKOrder

        txtAltCurrency.Text = ""
        cmbBaseCurr.SetMyValue("")
        cmbCP.SetMyValue("")
        cmbCurrencyPair.SetMyValue("")
        cmbUnderlyingAsset.SetMyValue("")
        cmbSettCurr.SetMyValue("")
        cmbExcelBasis.SelectedIndex = -1

        dtpTradeDate.EditValue = dtBizDate
        txtPrincipalCurr.Text = ""
        calcPrincipalAmt.Value = 0
        calcWSYield.Value = 0
        calcSpotPrice.Value = 0
        calcPipSpread.Value = 0
        calcStrikePrice.Value = 0
        ' The multiplier and LN price reset to 1 rather than 0, unlike the other amounts.
        calcPriceMultiple.Value = 1
        calcLNPrice.Value = 1
        txtLnkOrderID.Text = ""

        mmRemakrs.Text = ""
        ' The dealer is always the logged-in user's first and last name, joined by a space.
        txtDealer.Text = SecurityManager.CurrentUser.FirstName & " " & SecurityManager.CurrentUser.LastName
        txtTenor.Text = ""
        txtStockCode.Text = ""
        txtTreasuryDealer.Text = ""
        btnCancel.Enabled = False
        ' Marks the form as a new order and hides the status columns, which apply only to an order
        ' that already exists.
        bNew = True
        gccUploadStatus.Visible = False
        gccStatus.Visible = False

        ' Reloads the fund-code and representative grid editors with a Nothing argument.
        LoadCMB(cmbFundCode, Nothing)
        LoadCMB(cmbRepresentative, Nothing)

        ' Runs after the new table has been bound, so the added row goes into the fresh
        ' DTLNKOrder.
        AddNewGridRow()
        gvLNKOrder.BestFitColumns()

        ' Clears the currency pair parts and the running order total, so values from the previous
        ' order do not carry over.
        sBaseCurr = ""
        sQuoteCurr = ""
        dTotalOrder = 0
        rdgLinkedType.Enabled = True
        btnCancel.Enabled = False
    End Sub

End Class
