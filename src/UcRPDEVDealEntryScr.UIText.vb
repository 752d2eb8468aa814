' Sets the visible wording of this user control: label texts, radio-button item descriptions, tab
' page titles, button texts, group headers, grid column captions and SuperTips. All of the work is
' in the one private routine ApplyUIText. It reads string members from MYLanguage and writes them
' onto controls declared elsewhere in the class, with a few captions given as literal English text
' instead. Each assignment targets a different property, so the statements can be reordered
' freely. Radio items and tab pages, however, are addressed by position and must match the order
' defined on the controls. The SuperTips are built by GetSuperTips from paired MYLanguage strings.
Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Takes no parameters and returns nothing; it only overwrites Text, Description, Caption and
    ''' SuperTip properties. Calling it a second time simply re-applies whatever MYLanguage holds at
    ''' that moment. If any statement throws, for example on an out-of-range item index, every
    ''' assignment after it is skipped and those controls keep the text they already had.
    ''' </summary>
    Private Sub ApplyUIText()
        ' In this block each named label takes the MYLanguage member whose suffix matches its own
        ' name, so LblBrokerCode gets Lbl_BrokerCode. The numbered LabelControl entries that
        ' follow have no such naming link and are tied to their captions only by these lines.
        LblBrokerCode.Text = MYLanguage.Lbl_BrokerCode
        LblBuyTranID.Text = MYLanguage.Lbl_BuyTranID
        LblCost.Text = MYLanguage.Lbl_Cost
        LblGrossProceed.Text = MYLanguage.Lbl_GrossProceed
        LblNetProceed.Text = MYLanguage.Lbl_NetProceed
        LblTradeLimit.Text = MYLanguage.Lbl_TradeLimit
        LblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        LblLongShort.Text = MYLanguage.Lbl_LongShort
        LblQuantity.Text = MYLanguage.Lbl_Quantity
        LblOpenRefPrice.Text = MYLanguage.Lbl_OpenRefPrice
        LblBrokerageFee.Text = MYLanguage.Lbl_BrokerageFee
        LblClearingFee.Text = MYLanguage.Lbl_ClearingFee
        LblStampDuty.Text = MYLanguage.Lbl_StampDuty
        LblCustodianFee.Text = MYLanguage.Lbl_CustodianFee
        ' The same caption strings repeat across several numbered labels. Lbl_Quantity, for
        ' instance, goes to LblQuantity, LabelControl34, 54, 66 and 74, so replacing one
        ' MYLanguage member means updating every line that uses it.
        LabelControl82.Text = MYLanguage.Lbl_LongShort
        LabelControl34.Text = MYLanguage.Lbl_Quantity
        LabelControl36.Text = MYLanguage.Lbl_OpenRefPrice
        LabelControl43.Text = MYLanguage.Lbl_BrokerageFee
        LabelControl42.Text = MYLanguage.Lbl_ClearingFee
        LabelControl41.Text = MYLanguage.Lbl_StampDuty
        LabelControl40.Text = MYLanguage.Lbl_CustodianFee
        LabelControl54.Text = MYLanguage.Lbl_Quantity
        LabelControl53.Text = MYLanguage.Lbl_BrokerageFee
        LabelControl51.Text = MYLanguage.Lbl_ClearingFee
        LabelControl49.Text = MYLanguage.Lbl_StampDuty
        LabelControl47.Text = MYLanguage.Lbl_CustodianFee
        LabelControl46.Text = MYLanguage.Lbl_LongShort
        LabelControl66.Text = MYLanguage.Lbl_Quantity
        LabelControl68.Text = MYLanguage.Lbl_OpenRefPrice
        LabelControl65.Text = MYLanguage.Lbl_BrokerageFee
        LabelControl63.Text = MYLanguage.Lbl_ClearingFee
        LabelControl61.Text = MYLanguage.Lbl_StampDuty
        LabelControl59.Text = MYLanguage.Lbl_CustodianFee
        LabelControl64.Text = MYLanguage.Lbl_MaturityDate
        LabelControl71.Text = MYLanguage.Lbl_CounterParty
        LabelControl56.Text = MYLanguage.Lbl_FixedFloat
        LabelControl74.Text = MYLanguage.Lbl_Quantity
        LabelControl72.Text = MYLanguage.Lbl_MaturityDate
        LabelControl58.Text = MYLanguage.Lbl_FixedRate
        LabelControl70.Text = MYLanguage.Lbl_FloatRate
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        LblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        LblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        LblTransactionID.Text = MYLanguage.Lbl_TransactionID
        LblTransactionType.Text = MYLanguage.Lbl_TransactionType
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblPrice.Text = MYLanguage.Lbl_Price
        LblExchangeRate.Text = MYLanguage.Lbl_ExchangeRate
        ' A second group of numbered labels repeats the transaction-type, stock-code, maturity,
        ' price and exchange-rate captions in runs. The run LabelControl62 to 69 has no maturity
        ' label, and the last run, LabelControl79, 78 and 75, gets only type, stock code and
        ' exchange rate.
        LabelControl32.Text = MYLanguage.Lbl_TransactionType
        LabelControl31.Text = MYLanguage.Lbl_StockCode
        LabelControl33.Text = MYLanguage.Lbl_MaturityDate
        LabelControl35.Text = MYLanguage.Lbl_Price
        LabelControl44.Text = MYLanguage.Lbl_ExchangeRate
        LabelControl50.Text = MYLanguage.Lbl_TransactionType
        LabelControl48.Text = MYLanguage.Lbl_StockCode
        LabelControl52.Text = MYLanguage.Lbl_MaturityDate
        LabelControl55.Text = MYLanguage.Lbl_Price
        LabelControl57.Text = MYLanguage.Lbl_ExchangeRate
        LabelControl62.Text = MYLanguage.Lbl_TransactionType
        LabelControl60.Text = MYLanguage.Lbl_StockCode
        LabelControl67.Text = MYLanguage.Lbl_Price
        LabelControl69.Text = MYLanguage.Lbl_ExchangeRate
        LabelControl79.Text = MYLanguage.Lbl_TransactionType
        LabelControl78.Text = MYLanguage.Lbl_StockCode
        LabelControl75.Text = MYLanguage.Lbl_ExchangeRate

        ' Lbl_WholeSalePrice and Lbl_WholeSaleProfit are each assigned to two labels, a plain one
        ' and one suffixed Opt, so both copies show the same text.
        lblWSPrice.Text = MYLanguage.Lbl_WholeSalePrice
        lblWSPriceOpt.Text = MYLanguage.Lbl_WholeSalePrice
        lblCalcProfit.Text = MYLanguage.Lbl_WholeSaleProfit
        lblCalcProfitOpt.Text = MYLanguage.Lbl_WholeSaleProfit

        ' These five captions, and the two below, are literal English strings rather than
        ' MYLanguage members, so they read the same whatever text MYLanguage supplies.
        lblUnderlyingAsset.Text = "Underlying Asset:"
        lblCapValue.Text = "Cap Value:"
        lblFloorValue.Text = "Floor Value:"
        lblDigitalBarrier.Text = "Digital Barrier:"
        lblStrikePrice.Text = "Strike Price:"

        ' The text set here is the same pair of words that RadioOPCallPut gets as its item
        ' descriptions further down.
        LabelControl2.Text = "Call|Put:"
        lblDerType.Text = "Derivative Type:"

        ' Radio items are reached by zero-based position, so each index must match the order of
        ' the items defined on the control. An index past the last item raises an exception and
        ' halts the rest of this routine. Only the displayed Description changes; this routine
        ' leaves the items' values untouched.
        RadioCFTrnCode.Properties.Items.Item(0).Description = MYLanguage.Str_Open
        RadioCFTrnCode.Properties.Items.Item(1).Description = MYLanguage.Str_Close
        RadioFATrnCode.Properties.Items.Item(0).Description = MYLanguage.Str_Open
        RadioFATrnCode.Properties.Items.Item(1).Description = MYLanguage.Str_Close
        ' RadioFATrnCode has a third choice, Str_NonParcel, while RadioCFTrnCode and
        ' RadioOPTrnCode are given only two. RadioRSTrnCode's third choice below is Str_Settle
        ' instead.
        RadioFATrnCode.Properties.Items.Item(2).Description = MYLanguage.Str_NonParcel
        RadioCFLongShort.Properties.Items.Item(0).Description = MYLanguage.Str_Long
        RadioCFLongShort.Properties.Items.Item(1).Description = MYLanguage.Str_Short
        RadioFALongShort.Properties.Items.Item(0).Description = MYLanguage.Str_Long
        RadioFALongShort.Properties.Items.Item(1).Description = MYLanguage.Str_Short
        ' RadioLNTrnCode is captioned purchase and sell rather than open and close, and no
        ' long/short radio group with the LN prefix is set in this routine.
        RadioLNTrnCode.Properties.Items.Item(0).Description = MYLanguage.Str_Purchase
        RadioLNTrnCode.Properties.Items.Item(1).Description = MYLanguage.Str_Sell
        RadioOPTrnCode.Properties.Items.Item(0).Description = MYLanguage.Str_Open
        RadioOPTrnCode.Properties.Items.Item(1).Description = MYLanguage.Str_Close
        RadioOPLongShort.Properties.Items.Item(0).Description = MYLanguage.Str_Long
        RadioOPLongShort.Properties.Items.Item(1).Description = MYLanguage.Str_Short
        RadioRSTrnCode.Properties.Items.Item(0).Description = MYLanguage.Str_Open
        RadioRSTrnCode.Properties.Items.Item(1).Description = MYLanguage.Str_Close
        RadioRSTrnCode.Properties.Items.Item(2).Description = MYLanguage.Str_Settle
        ' Despite its name, RadioRSLongShort is captioned with Str_Fixed and Str_Float, and its
        ' SuperTip below likewise uses Stt_FixFloat and Stc_FixFloat rather than the long/short
        ' strings.
        RadioRSLongShort.Properties.Items.Item(0).Description = MYLanguage.Str_Fixed
        RadioRSLongShort.Properties.Items.Item(1).Description = MYLanguage.Str_Float

        ' The RadioOPCallPut and RadioOPDType descriptions are literal English, unlike the
        ' MYLanguage-driven items above. RadioOPDType needs at least three items for the Item(2)
        ' call to succeed.
        RadioOPCallPut.Properties.Items.Item(0).Description = "Call"
        RadioOPCallPut.Properties.Items.Item(1).Description = "Put"
        RadioOPDType.Properties.Items.Item(0).Description = "European"
        RadioOPDType.Properties.Items.Item(1).Description = "American"
        RadioOPDType.Properties.Items.Item(2).Description = "Bermudian"

        ' Tab pages are also set by position, 0 through 4, so moving or inserting a page in the
        ' designer shifts every title after it. TabType needs at least five pages or the Item(4)
        ' call throws.
        TabType.TabPages.Item(0).Text = MYLanguage.Str_CurrencyForward
        TabType.TabPages.Item(1).Text = MYLanguage.Str_Futures
        TabType.TabPages.Item(2).Text = MYLanguage.Str_LinkNotes
        TabType.TabPages.Item(3).Text = MYLanguage.Str_Options
        TabType.TabPages.Item(4).Text = MYLanguage.Str_IRS

        ' Button texts do not always follow the button names. btnCFClear and the other per-prefix
        ' Clear buttons show Btn_Cancel, btnCancel shows Btn_Clear, and btnFinalize shows
        ' Btn_Save.
        btnCFClear.Text = MYLanguage.Btn_Cancel
        btnFinalize.Text = MYLanguage.Btn_Save
        btnSearchTrnID.Text = MYLanguage.Btn_SearchByTranID
        btnCFSearch.Text = MYLanguage.Btn_Search
        btnCFAdd.Text = MYLanguage.Btn_Add
        btnCancel.Text = MYLanguage.Btn_Clear

        ' The search, add, cancel and breach buttons come in one set per prefix. The RS breach
        ' button is named btnRSBreach, not btnRSBreachDetail like the other four.
        btnCFBreachDetail.Text = MYLanguage.Btn_Breach
        btnFASearch.Text = MYLanguage.Btn_Search
        btnFAAdd.Text = MYLanguage.Btn_Add
        btnFAClear.Text = MYLanguage.Btn_Cancel
        btnFABreachDetail.Text = MYLanguage.Btn_Breach
        btnLNSearch.Text = MYLanguage.Btn_Search
        btnLNAdd.Text = MYLanguage.Btn_Add
        btnLNClear.Text = MYLanguage.Btn_Cancel
        btnLNBreachDetail.Text = MYLanguage.Btn_Breach
        btnOPSearch.Text = MYLanguage.Btn_Search
        btnOPAdd.Text = MYLanguage.Btn_Add
        btnOPClear.Text = MYLanguage.Btn_Cancel
        btnOPBreachDetail.Text = MYLanguage.Btn_Breach
        btnRSSearch.Text = MYLanguage.Btn_Search
        btnRSAdd.Text = MYLanguage.Btn_Add
        btnRSClear.Text = MYLanguage.Btn_Cancel
        btnRSBreach.Text = MYLanguage.Btn_Breach

        ' Group headers come from Hdr_ members; GroupControl1 keeps its generic name, so the
        ' Hdr_ExistingTranDet header is the readable label for that group.
        GrpTran.Text = MYLanguage.Hdr_TradeInformation
        GroupControl1.Text = MYLanguage.Hdr_ExistingTranDet
        GrpCalc.Text = MYLanguage.Hdr_Calculation

        ' Grid columns take Caption rather than Text, and column names do not always match the
        ' member they show. For example, TranPrice shows Col_CostPrice, PayDate shows
        ' Col_SettlementDate and qTrnCode shows Col_Type.
        gvColUpload.Caption = MYLanguage.Col_Upload
        qFundCode.Caption = MYLanguage.Col_FundCode
        qTrnCode.Caption = MYLanguage.Col_Type
        qStockCode.Caption = MYLanguage.Col_StockCode
        ExchgRateSF.Caption = MYLanguage.Col_ExchangeRate
        MaturityDate.Caption = MYLanguage.Col_MaturityDate
        TradeDate.Caption = MYLanguage.Col_TradeDate
        AccDate.Caption = MYLanguage.Col_AccountDate
        PayDate.Caption = MYLanguage.Col_SettlementDate
        UnitFaceValue.Caption = MYLanguage.Col_UnitFaceValue
        fTranRefPrice.Caption = MYLanguage.Col_RefPrice
        TranPrice.Caption = MYLanguage.Col_CostPrice
        CostSC.Caption = MYLanguage.Col_CostSC
        BrokerageFee.Caption = MYLanguage.Col_Brokerage
        ClearingFee.Caption = MYLanguage.Col_ClearingFee
        StampDuty.Caption = MYLanguage.Col_StampDuty
        CustodianFeeCC.Caption = MYLanguage.Col_CustodianFee
        SCGrossProceed.Caption = MYLanguage.Col_SCGrossProceed
        SCNetProceed.Caption = MYLanguage.Col_SCNetProceed
        qEventTrxID.Caption = MYLanguage.Col_TranID

        ' GridColumn1 to GridColumn8 take captions from Col_No through Col_Valuation, in the same
        ' numeric order as their names, so inserting a column means renumbering the lines below
        ' it.
        GridColumn1.Caption = MYLanguage.Col_No
        GridColumn2.Caption = MYLanguage.Col_LCD
        GridColumn3.Caption = MYLanguage.Col_NCD
        GridColumn4.Caption = MYLanguage.Col_Amount
        GridColumn5.Caption = MYLanguage.Col_FixRate
        GridColumn6.Caption = MYLanguage.Col_FloatRate
        GridColumn7.Caption = MYLanguage.Col_ImpliedCF
        GridColumn8.Caption = MYLanguage.Col_Valuation

        ' gvWSPrice gets a Caption like the grid columns above, from Col_WSPrice.
        gvWSPrice.Caption = MYLanguage.Col_WSPrice

        ' Each SuperTip is the return value of GetSuperTips, called with an Stt_ member first and
        ' an Stc_ member second. One pair can serve many controls; the five stock-code combos
        ' below, for example, share a single pair.
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbBrokerCode.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerCode, MYLanguage.Stc_BrokerCode)
        dtpTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpSettDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettDate, MYLanguage.Stc_SettDate)
        dtpAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        ' All five transaction-type radio groups pass Stt_DevTrnType first, and only
        ' RadioRSTrnCode switches the second argument to Stc_DevTrnTypeIRS. The maturity-date
        ' pickers follow the same pattern, with Stc_MaturityDateIRS for dtpRSMaturityDate only.
        RadioCFTrnCode.SuperTip = GetSuperTips(MYLanguage.Stt_DevTrnType, MYLanguage.Stc_DevTrnType)
        RadioFATrnCode.SuperTip = GetSuperTips(MYLanguage.Stt_DevTrnType, MYLanguage.Stc_DevTrnType)
        RadioLNTrnCode.SuperTip = GetSuperTips(MYLanguage.Stt_DevTrnType, MYLanguage.Stc_DevTrnType)
        RadioOPTrnCode.SuperTip = GetSuperTips(MYLanguage.Stt_DevTrnType, MYLanguage.Stc_DevTrnType)
        RadioRSTrnCode.SuperTip = GetSuperTips(MYLanguage.Stt_DevTrnType, MYLanguage.Stc_DevTrnTypeIRS)
        cmbCFStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbFAStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbLNStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbOPStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbRSStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        dtpCFMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        dtpFAMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        dtpLNMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        dtpOPMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        dtpRSMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDateIRS)
        RadioCFLongShort.SuperTip = GetSuperTips(MYLanguage.Stt_LongShort, MYLanguage.Stc_LongShort)
        RadioFALongShort.SuperTip = GetSuperTips(MYLanguage.Stt_LongShort, MYLanguage.Stc_LongShort)
        RadioOPLongShort.SuperTip = GetSuperTips(MYLanguage.Stt_LongShort, MYLanguage.Stc_LongShort)
        RadioRSLongShort.SuperTip = GetSuperTips(MYLanguage.Stt_FixFloat, MYLanguage.Stc_FixFloat)
        CalcCFUnitFaceValue.SuperTip = GetSuperTips(MYLanguage.Stt_Quantity, MYLanguage.Stc_Quantity)
        calcFAUnitFaceValue.SuperTip = GetSuperTips(MYLanguage.Stt_Quantity, MYLanguage.Stc_Quantity)
        CalcLNUnitFaceValue.SuperTip = GetSuperTips(MYLanguage.Stt_Quantity, MYLanguage.Stc_Quantity)
        CalcOPUnitFaceValue.SuperTip = GetSuperTips(MYLanguage.Stt_Quantity, MYLanguage.Stc_Quantity)
        CalcRSUnitFaceValue.SuperTip = GetSuperTips(MYLanguage.Stt_Quantity, MYLanguage.Stc_Quantity)
        ' Only the RS prefix has fixed-rate and float-rate editors given tips here.
        CalcRSFixRate.SuperTip = GetSuperTips(MYLanguage.Stt_FixedRate, MYLanguage.Stc_FixedRate)
        CalcRSFloatRate.SuperTip = GetSuperTips(MYLanguage.Stt_FloatRate, MYLanguage.Stc_FloatRate)
        CalcCFExRate.SuperTip = GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)
        CalcFAExRate.SuperTip = GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)
        CalcLNExRate.SuperTip = GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)
        CalcOPExRate.SuperTip = GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)
        CalcRSExRate.SuperTip = GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)
        ' Quantity and exchange-rate tips above cover all five prefixes. The price and fee tips
        ' from here on skip RS, and the open-reference-price tips also skip LN.
        CalcCFCostPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        CalcFACostPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        CalcLNCostPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        CalcOPCostPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        CalcCFOpenPrice.SuperTip = GetSuperTips(MYLanguage.Stt_OpenRefPrice, MYLanguage.Stc_OpenRefPrice)
        CalcFAOpenPrice.SuperTip = GetSuperTips(MYLanguage.Stt_OpenRefPrice, MYLanguage.Stc_OpenRefPrice)
        CalcOPOpenPrice.SuperTip = GetSuperTips(MYLanguage.Stt_OpenRefPrice, MYLanguage.Stc_OpenRefPrice)
        CalcCFBrokerage.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerageFee, MYLanguage.Stc_BrokerageFee)
        CalcFABrokerage.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerageFee, MYLanguage.Stc_BrokerageFee)
        CalcLNBrokerage.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerageFee, MYLanguage.Stc_BrokerageFee)
        CalcOPBrokerage.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerageFee, MYLanguage.Stc_BrokerageFee)
        ' Fee editor names are not uniform across prefixes, for example CalcCFClearingFee versus
        ' CalcFAClearing and CalcCFCustodianFeeCC versus CalcFACust, so match them by prefix and
        ' fee rather than by one exact name pattern.
        CalcCFClearingFee.SuperTip = GetSuperTips(MYLanguage.Stt_ClearingFee, MYLanguage.Stc_ClearingFee)
        CalcFAClearing.SuperTip = GetSuperTips(MYLanguage.Stt_ClearingFee, MYLanguage.Stc_ClearingFee)
        CalcLNClearing.SuperTip = GetSuperTips(MYLanguage.Stt_ClearingFee, MYLanguage.Stc_ClearingFee)
        CalcOPClearing.SuperTip = GetSuperTips(MYLanguage.Stt_ClearingFee, MYLanguage.Stc_ClearingFee)
        CalcCFStampDuty.SuperTip = GetSuperTips(MYLanguage.Stt_StampDuty, MYLanguage.Stc_StampDuty)
        CalcFAStamp.SuperTip = GetSuperTips(MYLanguage.Stt_StampDuty, MYLanguage.Stc_StampDuty)
        CalcLNStamp.SuperTip = GetSuperTips(MYLanguage.Stt_StampDuty, MYLanguage.Stc_StampDuty)
        CalcOPStamp.SuperTip = GetSuperTips(MYLanguage.Stt_StampDuty, MYLanguage.Stc_StampDuty)
        CalcCFCustodianFeeCC.SuperTip = GetSuperTips(MYLanguage.Stt_CustodianFee, MYLanguage.Stc_CustodianFee)
        CalcFACust.SuperTip = GetSuperTips(MYLanguage.Stt_CustodianFee, MYLanguage.Stc_CustodianFee)
        CalcLNCustodian.SuperTip = GetSuperTips(MYLanguage.Stt_CustodianFee, MYLanguage.Stc_CustodianFee)
        CalcOPCustodian.SuperTip = GetSuperTips(MYLanguage.Stt_CustodianFee, MYLanguage.Stc_CustodianFee)
        btnCFSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnFASearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnLNSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnOPSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnRSSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        ' The per-prefix Clear buttons pair Stt_Cancel with Stc_CancelDev, in line with their
        ' Btn_Cancel text, whereas btnCancel below pairs Stt_Clear with Stc_ClearAllFields.
        btnCFClear.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelDev)
        btnFAClear.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelDev)
        btnLNClear.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelDev)
        btnOPClear.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelDev)
        btnRSClear.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelDev)
        btnCFAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnFAAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnLNAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnOPAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnRSAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnCFBreachDetail.SuperTip = GetSuperTips(MYLanguage.Stt_Breach, MYLanguage.Stc_Breach)
        btnLNBreachDetail.SuperTip = GetSuperTips(MYLanguage.Stt_Breach, MYLanguage.Stc_Breach)
        btnFABreachDetail.SuperTip = GetSuperTips(MYLanguage.Stt_Breach, MYLanguage.Stc_Breach)
        btnOPBreachDetail.SuperTip = GetSuperTips(MYLanguage.Stt_Breach, MYLanguage.Stc_Breach)
        btnRSBreach.SuperTip = GetSuperTips(MYLanguage.Stt_Breach, MYLanguage.Stc_Breach)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_ClearAllFields)
        btnFinalize.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        ' The transaction-ID box, the master buy-ID box and the Cost, Gross, Net and Limit
        ' calculators have no prefix, so each gets exactly one tip rather than one per prefix.
        txtTrnID.SuperTip = GetSuperTips(MYLanguage.Stt_TrnID, MYLanguage.Stc_TrnID)
        txtMasterBuyID.SuperTip = GetSuperTips(MYLanguage.Stt_MasterBuyID, MYLanguage.Stc_MasterBuyID)
        CalcCost.SuperTip = GetSuperTips(MYLanguage.Stt_Cost, MYLanguage.Stc_Cost)
        CalcGross.SuperTip = GetSuperTips(MYLanguage.Stt_GrossProceed, MYLanguage.Stc_GrossProceed)
        CalcNet.SuperTip = GetSuperTips(MYLanguage.Stt_NetProceed, MYLanguage.Stc_NetProceed)
        CalcLimit.SuperTip = GetSuperTips(MYLanguage.Stt_TradeLimit, MYLanguage.Stc_TradeLimit)
        ' btnSearchTrnID reuses the generic Stt_Search title but passes Stc_SearchByTranID as its
        ' second argument, unlike the five prefix search buttons.
        btnSearchTrnID.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_SearchByTranID)

        ' Wholesale price and profit tips exist only for the CF and OP editors, two controls each,
        ' just as the wholesale captions earlier went to two labels each.
        CalcCFWSPrice.SuperTip = GetSuperTips(MYLanguage.Stt_WSPrice, MYLanguage.Stc_WSPrice)
        CalcOPWSPrice.SuperTip = GetSuperTips(MYLanguage.Stt_WSPrice, MYLanguage.Stc_WSPrice)
        CalcCalcProfit.SuperTip = GetSuperTips(MYLanguage.Stt_WSProfit, MYLanguage.Stc_WSProfit)
        CalcOPCalcProfit.SuperTip = GetSuperTips(MYLanguage.Stt_WSProfit, MYLanguage.Stc_WSProfit)

    End Sub

End Class
