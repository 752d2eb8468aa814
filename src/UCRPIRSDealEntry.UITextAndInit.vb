' Localises the captions, labels and tooltips of an interest-rate-swap deal-entry control and
' resets its two tabs: the plain vanilla swap (controls without a C prefix, table DTVIRS) and the
' cross-currency swap (C-prefixed controls, table DTCCIRS). Initialize fills the fixed option
' lists, then calls InitVIRS and InitCCIRS. Each of those clears its own fields to business-date
' defaults and then rebuilds its DataTable through InitGrid, which has the portfolio service fill
' the table and appends one blank row. Both tabs share the single grid gcIRS, so whichever table
' was bound last is the one the grid shows.
Imports DevExpress.XtraCharts
Imports DevExpress.Charts.Model
Imports DevExpress.XtraCharts.Localization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.ServiceModel
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices.RadarCashManagementService
Imports FendarenServiceRef.FendarenServices.RadarPortFolioService
Imports FendarenMultilingual.Languages.Forms.Dealing


Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Sets every visible caption on both tabs from MYLanguage, except a handful of literal English
    ''' strings, which stay in English whatever language is active.
    ''' </summary>
    Private Sub ApplyUIText()


        LblTranType.Text = MYLanguage.Lbl_TransactionType
        lblFixFloat.Text = MYLanguage.Lbl_FixedFloat
        LblCounterParty.Text = MYLanguage.Lbl_CounterParty
        LblFloatIndex.Text = MYLanguage.Lbl_FloatIndex
        lblFixTenor.Text = MYLanguage.Lbl_FixTenor
        LblSettCurrency.Text = MYLanguage.Lbl_SettlementCurrency
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblValCode.Text = MYLanguage.Lbl_ValuationCode
        LblDealDate.Text = MYLanguage.Lbl_TradeDate
        LblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        LblValueDate.Text = MYLanguage.Lbl_ValueDate
        LblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        LblLCD.Text = MYLanguage.Lbl_LastFixDate
        ' The fixing date labels on both tabs are literal text, not taken from MYLanguage.
        LblNCD.Text = "Fixing Date:"
        LblFixedRate.Text = MYLanguage.Lbl_FixedRate
        lblFloatRate.Text = MYLanguage.Lbl_FloatRate
        LblExcelBasis.Text = MYLanguage.Lbl_ExcelBasis
        LblFrequency.Text = MYLanguage.Lbl_Frequency
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblNNCD.Text = MYLanguage.Lbl_NextFixDate
        LblLCDFloatRate.Text = "Last Float Rate:"
        lblSettleDate.Text = "Settle Date:"
        ' Labels with a C after the prefix belong to the cross-currency tab and mostly reuse the
        ' same MYLanguage keys as the plain tab.
        LblCTranType.Text = MYLanguage.Lbl_TransactionType
        LblCFixFloat.Text = MYLanguage.Lbl_FixedFloat
        LblCFloatIndex.Text = MYLanguage.Lbl_FloatIndex
        LblCSettCurrency.Text = MYLanguage.Lbl_SettlementCurrency
        lblCRate.Text = MYLanguage.Lbl_FixingRate
        LblCCounterParty.Text = MYLanguage.Lbl_CounterParty
        LblCFixTenor.Text = MYLanguage.Lbl_FixTenor
        LblCStockCode.Text = MYLanguage.Lbl_StockCode
        LblCValCode.Text = MYLanguage.Lbl_ValuationCode
        lblCDealDate.Text = MYLanguage.Lbl_TradeDate
        lblCAccDate.Text = MYLanguage.Lbl_AccountingDate
        LblValueDate.Text = MYLanguage.Lbl_ValueDate
        lblCMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        lblCLCD.Text = MYLanguage.Lbl_LastFixDate
        lblCNCD.Text = "Fixing Date:"
        lblCNNCD.Text = MYLanguage.Lbl_NextFixDate
        lblCExcelBasis.Text = MYLanguage.Lbl_ExcelBasis
        lblCFrequency.Text = MYLanguage.Lbl_Frequency
        lblCRemarks.Text = MYLanguage.Lbl_Remarks
        lblCCurrencyCode.Text = MYLanguage.Lbl_CurrencyCode
        lblPartyA.Text = MYLanguage.Str_Company
        lblPartyB.Text = MYLanguage.Str_SwapParty
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        LblCValueDate.Text = MYLanguage.Lbl_ValueDate
        lblCLCDRate.Text = "Last Fixing Rate:"
        lblCSettleDate.Text = "Settle Date:"
        'Information 
        LblInformation.Text = MYLanguage.Str_IRS
        lblCInformation.Text = MYLanguage.Str_CurrencyIRS

        'open grid 
        gccAllocatedUnit.Caption = MYLanguage.Col_NotionalPrincipal
        ' Columns come in pairs, one per view (for example gccAllocatedUnit and gccCloseAlloUnit),
        ' and both members of a pair get the same caption, so a renamed key changes both views.
        gccCloseAlloUnit.Caption = MYLanguage.Col_NotionalPrincipal
        gccCummFV.Caption = MYLanguage.Col_NotionalPrincipal
        gccSCProceed.Caption = MYLanguage.Col_Proceed
        gccCloseProceed.Caption = MYLanguage.Col_Proceed
        gccNAV.Caption = MYLanguage.Col_FundNAV
        gccCloseNAV.Caption = MYLanguage.Col_FundNAV
        gccVeto.Caption = MYLanguage.Col_Veto
        gccCloseVeto.Caption = MYLanguage.Col_Veto
        gccLimit.Caption = MYLanguage.Col_MaxLimit
        gccCloseLimit.Caption = MYLanguage.Col_MaxLimit
        gccLimitChk.Caption = MYLanguage.Col_UploadedFlag
        gccCloseLimitChk.Caption = MYLanguage.Col_UploadedFlag
        gccExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gccCloseExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gccWSProfit.Caption = MYLanguage.Col_WSProfit
        gccCloseWSProfit.Caption = MYLanguage.Col_WSProfit
        gccOtherFees.Caption = MYLanguage.Col_OtherFees
        gccCloseOtherFees.Caption = MYLanguage.Col_OtherFees
        gccCloseGrossProceed.Caption = MYLanguage.Col_GrossProceed
        gccGrossProceed.Caption = MYLanguage.Col_GrossProceed
        gccCloseFrequency.Caption = MYLanguage.Col_Frequency
        gccCloseBasis.Caption = MYLanguage.Col_Basis
        gccCloseFixedRate.Caption = MYLanguage.Col_FixRate
        gccCloseMasterID.Caption = MYLanguage.Col_MasterID
        gccFixedRate.Caption = MYLanguage.Col_FixRate
        gccVetoErr.Caption = MYLanguage.Col_Veto

        'close grid 
        gccCUFV.Caption = MYLanguage.Col_PrincipalAmt
        gccCSecondPrincipal.Caption = MYLanguage.Col_SwapPrincipal
        gccCFXExchgRate.Caption = MYLanguage.Col_SwapExchgRate
        gccCSwapNetProceed.Caption = MYLanguage.col_SwapNetProceed
        gccCNetProceed.Caption = MYLanguage.Col_NetProceed
        gccCVetoErr.Caption = MYLanguage.Col_Veto

        'Button        
        btnListHolding.Text = MYLanguage.Btn_Holding
        btnPrint.Text = MYLanguage.Btn_Print
        btnSave.Text = MYLanguage.Btn_Save
        btnListTrn.Text = MYLanguage.Btn_ListOnly
        btnClear.Text = MYLanguage.Btn_Clear
        btnReverse.Text = MYLanguage.Btn_ReverseS
        btnCashFlow.Text = "Cash Flow"
        xtpPlainVaIRS.Text = MYLanguage.Hdr_PlainVanillaIRS
        xtpCCIRS.Text = MYLanguage.Str_CurrencyIRS
        GcIRSTransaction.Text = MYLanguage.Hdr_IRSAllocation
        grpVIRSDetails.Text = MYLanguage.Hdr_TransactionDetails
        grpCCIRSDetails.Text = MYLanguage.Hdr_TransactionDetails

        ' GetSuperTips is given a title then a body text, and the result is attached as the
        ' control's rich tooltip.
        cmbTranType.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionMode)
        txtStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbCounterParty.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)
        cmbFloatIndex.SuperTip = GetSuperTips(MYLanguage.Stt_FloatIndex, MYLanguage.Stc_FloatIndex)
        cmbSettCurr.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
        dtpDealDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpAccDate.SuperTip = GetSuperTips(MYLanguage.Col_AccDate, MYLanguage.Stc_AccountDate)
        dtpValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        dtpMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        dtpLCD.SuperTip = GetSuperTips(MYLanguage.Stt_LastFixingDate, MYLanguage.Stc_LastFixingDate)
        dtpNCD.SuperTip = GetSuperTips(MYLanguage.Stt_FixingDate, MYLanguage.Stc_FixingDate)
        dtpNNCD.SuperTip = GetSuperTips(MYLanguage.Stt_NextFixingDate, MYLanguage.Stc_NextFixingDate)
        cmbExcelBasis.SuperTip = GetSuperTips(MYLanguage.Stt_ExcelBasis, MYLanguage.Stc_ExcelBasis)
        txtFrequency.SuperTip = GetSuperTips(MYLanguage.Stt_Frequency, MYLanguage.Stc_Frequency)
        cmbFixFloat.SuperTip = GetSuperTips(MYLanguage.Stt_FixFloat, MYLanguage.Stc_IRSFixFloat)
        mmRemarks.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
        txtValCode.SuperTip = GetSuperTips(MYLanguage.Stt_ValCode, MYLanguage.Stc_ValCode)
        ' These tooltips use literal strings, so they are not translated.
        calcLCDFloatRate.SuperTip = GetSuperTips("Last Fixing Float Rate", "Last Fixing Float Rate for this IRS")
        dtpSettleDate.SuperTip = GetSuperTips("Settle Date", "Please Select Settlement Date")

        'closing
        cmbCTranType.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionMode)
        txtCStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbCCounterParty.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)
        cmbCFloatIndex.SuperTip = GetSuperTips(MYLanguage.Stt_FloatIndex, MYLanguage.Stc_FloatIndex)
        cmbCSwapFloatIndex.SuperTip = GetSuperTips(MYLanguage.Stt_FloatIndex, MYLanguage.Stc_FloatIndex)
        cmbCCurr.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
        txtCSwapCurr.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
        calcCRate.SuperTip = GetSuperTips(MYLanguage.Stt_SettleRate, MYLanguage.Stc_SettleRate)
        calcCSwapRate.SuperTip = GetSuperTips(MYLanguage.Stt_SettleRate, MYLanguage.Stc_SettleRate)
        dtpCDealDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpCAccDate.SuperTip = GetSuperTips(MYLanguage.Col_AccDate, MYLanguage.Stc_AccountDate)
        dtpCValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        dtpCMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        dtpCLCD.SuperTip = GetSuperTips(MYLanguage.Stt_LastFixingDate, MYLanguage.Stc_LastFixingDate)
        dtpCNCD.SuperTip = GetSuperTips(MYLanguage.Stt_FixingDate, MYLanguage.Stc_FixingDate)
        dtpCNNCD.SuperTip = GetSuperTips(MYLanguage.Stt_NextFixingDate, MYLanguage.Stc_NextFixingDate)
        cmbCExcelBasis.SuperTip = GetSuperTips(MYLanguage.Stt_ExcelBasis, MYLanguage.Stc_ExcelBasis)
        txtCFrequency.SuperTip = GetSuperTips(MYLanguage.Stt_Frequency, MYLanguage.Stc_Frequency)
        cmbCFixFloat.SuperTip = GetSuperTips(MYLanguage.Stt_FixFloat, MYLanguage.Stc_FixFloat)
        cmbCSwapFixFloat.SuperTip = GetSuperTips(MYLanguage.Stt_FixFloat, MYLanguage.Stc_FixFloat)

        mmCRemarks.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
        txtCValCode.SuperTip = GetSuperTips(MYLanguage.Stt_ValCode, MYLanguage.Stc_ValCode)
        calcCLCDRate.SuperTip = GetSuperTips("Last Fixing Rate", "Last Fixing Rate for this Currency IRS")
        CalcCLCDSwapRate.SuperTip = GetSuperTips("Last Fixing Rate", "Last Fixing Rate for this Currency IRS")
        dtpCSettleDate.SuperTip = GetSuperTips("Settle Date", "Please Select Settle Date")

        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)
        btnReverse.SuperTip = GetSuperTips(MYLanguage.Stt_ReversalList, MYLanguage.Stc_ReversalList)
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnListHolding.SuperTip = GetSuperTips(MYLanguage.Stt_HoldingList, MYLanguage.Stc_HoldingList)
        btnListTrn.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnCashFlow.SuperTip = GetSuperTips("IRS Cash Flow", "Click to view IRS Cash Flow")
        btnRefresh.SuperTip = GetSuperTips("Refresh Veto Check", "Click to Refresh Veto Checking")

        chkExchgPrincipal.Text = MYLanguage.Str_ExchangePrincipal
        ' bWSFlag switches the fund-code columns in all three grid views to client-code captions.
        ' It also chooses the label key for the fixed rate, while the fixed rate tooltip is the
        ' same in both branches.
        If bWSFlag = True Then
            gccFundCode.Caption = MYLanguage.Col_ClientCode
            gccCloseFund.Caption = MYLanguage.Col_ClientCode
            gccCFundCode.Caption = MYLanguage.Col_ClientCode
            LblFixedRate.Text = MYLanguage.Lbl_WSFixedRate
            calcFixedRate.SuperTip = GetSuperTips(MYLanguage.Stt_FixedRate, MYLanguage.Stc_FixedRate)

        Else
            gccFundCode.Caption = MYLanguage.Col_FundCode
            gccCloseFund.Caption = MYLanguage.Col_FundCode
            gccCFundCode.Caption = MYLanguage.Col_FundCode
            LblFixedRate.Text = MYLanguage.Stt_FixedRate
            calcFixedRate.SuperTip = GetSuperTips(MYLanguage.Stt_FixedRate, MYLanguage.Stc_FixedRate)
        End If
    End Sub

    ''' <summary>
    ''' Public entry point that resets the whole control. The option lists are cleared before they
    ''' are refilled, so calling it again does not duplicate items.
    ''' </summary>
    Public Sub Initialize()
        ''Fix Transaction Transaction Type
        cmbTranType.Properties.Items.Clear()
        ' Item order matters: index 0 is Open, which is the one selected further down, and the
        ' fourth entry joins the Edit and Reverse texts into one choice.
        cmbTranType.Properties.Items.Add(MYLanguage.Str_Open)
        cmbTranType.Properties.Items.Add(MYLanguage.Str_Fixing)
        cmbTranType.Properties.Items.Add(MYLanguage.Str_Close)
        cmbTranType.Properties.Items.Add(MYLanguage.Col_Edit & "/" & MYLanguage.Stt_Reverse)
        cmbCTranType.Properties.Items.Clear()
        cmbCTranType.Properties.Items.Add(MYLanguage.Str_Open)
        cmbCTranType.Properties.Items.Add(MYLanguage.Str_Fixing)
        cmbCTranType.Properties.Items.Add(MYLanguage.Str_Close)
        cmbCTranType.Properties.Items.Add(MYLanguage.Col_Edit & "/" & MYLanguage.Stt_Reverse)

        ''Fixed Or Float
        cmbFixFloat.Properties.Items.Clear()
        ' Fixed is index 0 in all three fixed/float combos, and the Init routines select index 0,
        ' so a new deal starts as fixed.
        cmbFixFloat.Properties.Items.Add(MYLanguage.Str_Fixed)
        cmbFixFloat.Properties.Items.Add(MYLanguage.Str_Float)
        cmbCFixFloat.Properties.Items.Clear()
        cmbCFixFloat.Properties.Items.Add(MYLanguage.Str_Fixed)
        cmbCFixFloat.Properties.Items.Add(MYLanguage.Str_Float)
        cmbCSwapFixFloat.Properties.Items.Clear()
        cmbCSwapFixFloat.Properties.Items.Add(MYLanguage.Str_Fixed)
        cmbCSwapFixFloat.Properties.Items.Add(MYLanguage.Str_Float)

        ' Returns to the first (plain vanilla) tab and unbinds the grid before the tables are
        ' rebuilt.
        xtcIRS.SelectedTabPageIndex = 0
        gcIRS.DataSource = Nothing

        PanelVIRS.Visible = True
        ' Print, holding list, transaction list and reverse buttons start hidden and are not made
        ' visible anywhere in these routines.
        btnPrint.Visible = False
        btnListHolding.Visible = False
        btnListTrn.Visible = False
        btnReverse.Visible = False
        cmbTranType.SelectedIndex = 0
        cmbCTranType.SelectedIndex = 0

        ' InitCCIRS runs last and leaves gcIRS bound to DTCCIRS, so the grid is rebound to DTVIRS
        ' with the open view afterwards to match the first tab selected above.
        InitVIRS()
        InitCCIRS()
        gcIRS.DataSource = DTVIRS
        gcIRS.MainView = gcIRSOpenView
    End Sub

    ''' <summary>
    ''' Resets the plain vanilla tab to a new-deal state. The fields are cleared before InitGrid
    ''' because InitGrid reads the stock code, settlement currency and accounting date when it asks
    ''' the service for the table.
    ''' </summary>
    Private Sub InitVIRS()
        ' InitGrid replaces this table with a new named one, so this instance only exists until
        ' that call.
        DTVIRS = New DataTable
        cmbFixFloat.SelectedIndex = 0
        cmbExcelBasis.SelectedIndex = 0
        cmbSettCurr.SetMyValue("")
        cmbCounterParty.SetMyValue("")
        cmbFloatIndex.SetMyValue("")
        ' Assigning the integer 0 to Text relies on implicit conversion to the string "0".
        txtFixTenor.Text = 0
        txtFrequency.Text = 0
        txtValCode.Text = ""
        txtStockCode.Text = ""

        ' Every date picker defaults to the business date dtBizDate, and the purchase date field
        ' is kept in step with them.
        dtpDealDate.DateTime = dtBizDate
        dtpAccDate.DateTime = dtBizDate
        dtpValueDate.DateTime = dtBizDate
        dtpLCD.DateTime = dtBizDate
        dtpNCD.DateTime = dtBizDate
        dtpMaturityDate.DateTime = dtBizDate
        dtPurchaseDate = dtBizDate
        ' The next fixing date is set to a far-future date from a string literal, which depends on
        ' implicit string-to-Date conversion.
        dtpNNCD.DateTime = "1-JAN-3000"
        dtpSettleDate.DateTime = dtBizDate

        calcFixedRate.Value = 0
        calcFloatRate.Value = 0
        calcLCDFloatRate.Value = 0
        mmRemarks.Text = ""

        lblID.Text = ""
        LblStockApproval.Text = ""
        ' The mode fields are reset together with the controls so the stored state matches a blank
        ' form: FIX for fixed/float, mode B, a new-deal flag and an empty transaction id.
        sFixFloat = "FIX"
        sVTrnMode = "B"
        bVNew = True
        sVTrnID = ""
        ' Clears validation errors for this tab only before the grid is rebuilt.
        RemoveControlError("IRS")
        InitGrid("IRS")
        ' Setting the data source to Nothing first makes the grid drop its old binding before it
        ' is bound to the newly built table.
        gcIRS.DataSource = Nothing
        gcIRS.DataSource = DTVIRS
        ' When bIntInAdv is False, the last float rate input and its label are hidden. Nothing
        ' here shows them again, so they stay hidden until other code changes them.
        If bIntInAdv = False Then
            calcLCDFloatRate.Visible = False
            LblLCDFloatRate.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Cross-currency counterpart of InitVIRS. It also resets the swap-leg controls, the currency
    ''' pair and the exchange-principal checkbox, and it leaves gcIRS bound to DTCCIRS.
    ''' </summary>
    Private Sub InitCCIRS()
        DTCCIRS = New DataTable

        cmbCFixFloat.SelectedIndex = 0
        cmbCSwapFixFloat.SelectedIndex = 0
        cmbCExcelBasis.SelectedIndex = 0
        cmbCCurr.SetMyValue("")

        ' Both the currency combo and the settlement currency combo are cleared. InitGrid reads
        ' cmbCSettCurr, so it must be empty before that call.
        cmbCSettCurr.SetMyValue("")
        cmbCCounterParty.SetMyValue("")
        cmbCFloatIndex.SetMyValue("")
        cmbCSwapFloatIndex.SetMyValue("")
        cmbCCurrencyPair.SetMyValue("")
        txtCFixTenor.Text = 0
        txtCFrequency.Text = 0
        txtCValCode.Text = ""
        txtCStockCode.Text = ""
        txtCSwapCurr.Text = ""

        dtpCDealDate.DateTime = dtBizDate
        dtpCAccDate.DateTime = dtBizDate
        dtpCValueDate.DateTime = dtBizDate
        dtpCLCD.DateTime = dtBizDate
        dtpCNCD.DateTime = dtBizDate
        dtpCMaturityDate.DateTime = dtBizDate
        dtCPurchaseDate = dtBizDate
        dtpCNNCD.DateTime = "1-JAN-3000"
        dtpCSettleDate.DateTime = dtBizDate

        calcCRate.Value = 0
        calcCSwapRate.Value = 0
        calcCLCDRate.Value = 0
        CalcCLCDSwapRate.Value = 0
        ' Exchange of principal starts checked and editable for every new cross-currency deal.
        chkExchgPrincipal.Checked = True
        chkExchgPrincipal.Enabled = True
        mmCRemarks.Text = ""

        lblCID.Text = ""
        lblCStockApproval.Text = ""
        sCTrnMode = "B"
        bCNew = True
        sCTrnID = ""

        RemoveControlError("CRS")
        InitGrid("CRS")
        gcIRS.DataSource = Nothing
        gcIRS.DataSource = DTCCIRS
        ' Both float index combos start disabled, whatever the fixed/float selections are.
        ControlEnable(New Object() {cmbCFloatIndex, cmbCSwapFloatIndex}, False)

    End Sub
    ''' <summary>
    ''' Builds the allocation table for one tab. "IRS" rebuilds DTVIRS from the plain tab's fields
    ''' and "CRS" rebuilds DTCCIRS from the cross-currency fields. Any other value leaves both
    ''' tables alone but still reloads the fund code list.
    ''' </summary>
    Private Sub InitGrid(ByVal v_sIRSType As String)
        ' iDateDiff starts at 0 and is passed to GetDateDiff before it is sent to the service, in
        ' the same way in both cases.
        Dim iDateDiff As Integer
        Try
            Select Case v_sIRSType
                Case "IRS"
                    ' A fresh table with a fixed TableName is created on each call, so rows added
                    ' earlier are discarded, not merged.
                    DTVIRS = New System.Data.DataTable
                    DTVIRS.TableName = "IRSTrn"
                    GetDateDiff(iDateDiff)
                    ' IRSDTwithLimit is handed the empty table and fills it in place. It receives
                    ' the stock code, settlement currency, mode B, the day difference, the
                    ' accounting date and False. With the Init routines' defaults, the stock code
                    ' and currency are empty and the date is the business date.
                    FendarenServices.RadarPortFolioService.IRSDTwithLimit(DTVIRS, txtStockCode.Text.ToString, cmbSettCurr.EditValue, "B", iDateDiff, dtpAccDate.DateTime, False)
                    ' Appends one blank row so the user has a line to fill in straight away.
                    AddNewGridRow(DTVIRS)

                Case "CRS"
                    DTCCIRS = New System.Data.DataTable
                    DTCCIRS.TableName = "CCIRSTrn"
                    GetDateDiff(iDateDiff)
                    FendarenServices.RadarPortFolioService.IRSDTwithLimit(DTCCIRS, txtCStockCode.Text.ToString, cmbCSettCurr.EditValue, "B", iDateDiff, dtpCAccDate.DateTime, False)
                    AddNewGridRow(DTCCIRS)
            End Select
            ' The fund code list is reloaded after either table is built, so its choices follow
            ' the table that was just created.
            LoadcmbFundCode()
        Catch ex As Exception
            ' Exceptions go through the "PresentationPolicy" exception-handling policy. The
            ' exception is rethrown only when the policy asks for it, and otherwise the grid keeps
            ' whatever was built before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
