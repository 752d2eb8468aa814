' Stand-in for the RadarPortFolioService service contract of the RS_RadarPortFolio service reference.
Imports System.ServiceModel

Namespace RS_RadarPortFolio

    <ServiceContract()>
    Partial Public Interface IRadarPortFolioService
        ''' <summary>
        ''' No Name is set on the contract or its operations, so the wire names are the interface
        ''' and method names; renaming either changes the messages and must be matched by the
        ''' service. Every operation is request-reply, so even a Sub waits for the reply and
        ''' receives any fault. AccountMovement takes the company ID last.
        ''' </summary>
        <OperationContract()>
        Function AccountMovement(ByVal Startdate As Date, ByVal EndDate As Date, ByVal qFundCode As String, ByVal qFundCode2 As String, ByVal g_CurrentCompanyID As String) As DsProGenBo.sp_AccountMovementDataTable
        ''' <summary>
        ''' Parameter names become message element names, so names such as arg19 must stay as they
        ''' are on both sides. ExchgRate, Income, Cost and Gains are String, unlike the Double
        ''' amounts, so those four travel as text.
        ''' </summary>
        <OperationContract()>
        Sub AddBNDMultipurposeTrn(ByVal FundCode As String, ByVal StockCode As String, ByVal MasterID As String, ByVal TranMethod As Integer, ByVal AccDate As Date, ByVal ValueDate As Date, ByVal ReversalDate As Date, ByVal Unit As Double, ByVal Price As Double, ByVal MeYield As Double, ByVal SCNetProceed As Double, ByVal Expenses As Double, ByVal AmortAccre As Double, ByVal PreAcq As Double, ByVal lstRemarks As String, ByVal MaturityDate As Date, ByVal ExchgRate As String, ByVal Income As String, ByVal InvType As String, ByVal arg19 As String, ByVal CPCode As String, ByVal Cost As String, ByVal Gains As String)
        ''' <summary>
        ''' Only AccDate is typed; SCNetProceed, Expenses, Unit and Price are sent as strings, so
        ''' the caller chooses their text format.
        ''' </summary>
        <OperationContract()>
        Sub AddCouponCapitalisation(ByVal EventID As String, ByVal SCNetProceed As String, ByVal Expenses As String, ByVal AccDate As Date, ByVal Unit As String, ByVal Price As String, ByVal lstRemarks As String)
        ''' <summary>
        ''' An untyped DataTable can be serialized only if its TableName is set; a nameless table
        ''' makes the call throw on the client before anything is sent.
        ''' </summary>
        <OperationContract()>
        Sub AddMultiFRXTrn(ByVal DTForex As DataTable, ByVal ForexAccDate As Date)
        ''' <summary>
        ''' Twenty-nine positional parameters, with Decimal and Double amounts mixed. Adjacent
        ''' same-typed pairs such as SCNetProceed and SCNetProceed2, or Cost and PreAcq, compile
        ''' silently if swapped.
        ''' </summary>
        <OperationContract()>
        Sub AddMultipurposeTrn(ByVal DTHolAft As DataTable, ByVal EditType As String, ByVal ValDate As Date, ByVal AccDate As Date, ByVal Unit As Decimal, ByVal ExFaceValue As Decimal, ByVal Price As Double, ByVal Cost As Decimal, ByVal PreAcq As Decimal, ByVal Income As Decimal, ByVal Expenses As Decimal, ByVal AmortAccre As Decimal, ByVal Gains As Decimal, ByVal Impairment As Boolean, ByVal SCNetProceed As Decimal, ByVal SCNetProceed2 As Decimal, ByVal ExchgRate As Double, ByVal PurchaseYield As Double, ByVal AmortYTM As Double, ByVal RefPrice As Double, ByVal MaturityDate As Date, ByVal MatDate As Boolean, ByVal ValMethod As String, ByVal ValMethod2 As Boolean, ByVal CshAcrVal As Integer, ByVal CashAcrVal As Boolean, ByVal CPCode As String, ByVal lstRemarks As String, ByVal VoucherID As String)
        ''' <summary>
        ''' Takes the same typed table type that GetBonusFreezeTrnByMasterID returns, so a fetched
        ''' table can be edited and sent back. The DataTable serializer writes a DiffGram, so row
        ''' states travel with the rows.
        ''' </summary>
        <OperationContract()>
        Sub AddNewBonusFreezeTrn(ByVal dsEXTNLPROJBO As DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable)
        ''' <summary>
        ''' EditEventID and EventID are both String, and ReversalDate and MinValue are both Date, so
        ''' swapping either pair compiles without error.
        ''' </summary>
        <OperationContract()>
        Sub CouponCapitaliseReverse(ByVal EditEventID As String, ByVal ReversalDate As Date, ByVal MinValue As Date, ByVal EventID As String)
        <OperationContract()>
        Sub DeleteEInvoiceCPByCPCode(ByVal CounterPartyCode As String)
        ''' <summary>
        ''' yyMMdd is a String, so the contract enforces no date format; rgAction is an Integer and
        ''' dt needs a TableName.
        ''' </summary>
        <OperationContract()>
        Sub EInvoiceTmpInsert(ByVal dt As DataTable, ByVal InvoiceType As String, ByVal rgAction As Integer, ByVal CompanyId As String, ByVal yyMMdd As String)
        ''' <summary>
        ''' Returns a Boolean and also sends Result back in the reply, overwriting the caller's
        ''' variable whatever the Boolean is. CAVCDateFrom and CAVCDateTo are Strings although
        ''' DtBizDate is a Date.
        ''' </summary>
        <OperationContract()>
        Function FENNODEX_AIMS_GenerateCAVC_Inc(ByVal DtBizDate As Date, ByVal CAVCDateFrom As String, ByVal CAVCDateTo As String, ByRef Result As String) As Boolean
        <OperationContract()>
        Function FENNODEX_AIMS_GenerateCorpAction_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean
        <OperationContract()>
        Function FENNODEX_AIMS_GenerateNAV_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean
        ''' <summary>
        ''' The only parameter is ByRef, so the request carries nothing but the caller's current
        ''' Result value.
        ''' </summary>
        <OperationContract()>
        Function FENNODEX_AIMS_GenerateNewSecFiltering_Inc(ByRef Result As String) As Boolean
        <OperationContract()>
        Function FENNODEX_AIMS_GenerateTSCF_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean
        ''' <summary>
        ''' Returns the table type that UpdateTmpFENNODEX_AIMS_TradeImport accepts.
        ''' </summary>
        <OperationContract()>
        Function FENNODEX_GetImportedTransactionProcessFlagX() As DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable
        ''' <summary>
        ''' A separate request from the table call above, so nothing in the contract makes this
        ''' count equal the rows of an earlier or later table.
        ''' </summary>
        <OperationContract()>
        Function FENNODEX_GetImportedTransactionProcessFlagX_Count() As Integer
        <OperationContract()>
        Function FENNODEX_ProcessBloombergAIMTradeFiles(ByRef Result As String) As Boolean
        ''' <summary>
        ''' Takes the company ID first, whereas AccountMovement takes it last; arg5 is an Integer
        ''' and arg6 a String.
        ''' </summary>
        <OperationContract()>
        Function GenAccountMov(ByVal g_CurrentCompanyID As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Fund As String, ByVal GLCode As String, ByVal arg5 As Integer, ByVal arg6 As String) As DsProGenBo.sp_GenAccountMovementDataTable
        ''' <summary>
        ''' A Sub with only a date input: the caller gets no result, only completion or a fault.
        ''' </summary>
        <OperationContract()>
        Sub GenCSVRamEcl(ByVal DtBizDate As Date)
        <OperationContract()>
        Function GenerateECLDiminutionReport(ByVal DtRptDate As Date) As DsProBndBo.ECLDiminutionReportDataTable
        <OperationContract()>
        Function GenerateSPPIPassFailReport(ByVal DtRptDate As Date) As DsProBndBo.SPPIPassFailReportDataTable
        ''' <summary>
        ''' dsSDFGeneral is written in lower case; VB names are case-insensitive, so it resolves to
        ''' the same type however it is cased.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAEnquirySdfByID(ByVal Item As String) As dsSDFGeneral.aaAAAEnquirySdfDataTable
        <OperationContract()>
        Function GetaaAAASqlEnqSdfByID(ByVal TemplateID As String) As dsSDFGeneral.aaAAASqlEnqSdfDataTable
        ''' <summary>
        ''' Despite the Get prefix, this and the other parameterless Subs (GetFPXEMandateRecord,
        ''' GetPaymentGatewayRecord) return nothing to the caller.
        ''' </summary>
        <OperationContract()>
        Sub GetActiveRSPRecord()
        ''' <summary>
        ''' FUND is an Integer here, while most other operations take fund codes as String. This is
        ''' one of several operations returning BoAAAPositionMstHstDataTable, so callers can handle
        ''' their results alike.
        ''' </summary>
        <OperationContract()>
        Function GetBoaaaPositionMstHstByMasterFlagMasterID(ByVal FUND As Integer, ByVal qStockCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetBoAAAPositionTrnCPListByTradeDate(ByVal DtTradedate As Date) As DsProGenBo.BoAAAPositionTrn_CPListByTradeDate_EQTSBLDataTable
        <OperationContract()>
        Function GetBoAAASSPIHstByDateStock(ByVal DtDate As Date, ByVal Stock As String) As DsProBndBo.BoAAASPPIHstDataTable
        <OperationContract()>
        Function GetBonusFreezeTrnByMasterID(ByVal MstID As String) As DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable
        <OperationContract()>
        Function GetBonusFreezeTrnBYStockCode(ByVal FreezeStock As String) As DsProEqtBo.pvaaEqtBonusFreezeUnitTrnViewDataTable
        <OperationContract()>
        Function GetCollateralByFacilityID(ByVal qFacilityID As String) As DsProCshBo.BoCshCollateralMstTrnDataTable
        <OperationContract()>
        Function GetCollateralHoldingByqFundCode(ByVal FundCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        ''' <summary>
        ''' Returns the type that SaveSplitCorpEvtTrn takes as DTSO, so its rows can be passed
        ''' straight to that save.
        ''' </summary>
        <OperationContract()>
        Function GetCorpEventAfterSplit(ByVal EventID As String, ByVal TranDate As Date, ByVal DateValue As Date, ByVal BatchFundCode As String, ByVal BatchStockCode As String, ByVal TrnCode As String) As DsProEqtBo.spGetCorpEvtSplitDataDataTable
        <OperationContract()>
        Function GetCorpEvtSplitList(ByVal TranDate As Date, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.v_BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetDailyTrialBalancebyTBDateqFundCodeGLCode(ByVal EndDate As Date, ByVal FundCode As String, ByVal GLCode As String) As DsProGenBo.BoAAADailyTrialBalanceMstDataTable
        <OperationContract()>
        Function GetDataByHistoryDateNMasterID(ByVal AccDate As Date, ByVal qStockCode As String, ByVal arg2 As Integer) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetDataByStockCodeWithdrawalFlag(ByVal StockCode As String) As DsProGenBo.BoAAAPositionTrnDataTable
        ''' <summary>
        ''' This, GetEInvoiceCP and UpdateEInvoiceCP share one typed table type;
        ''' DeleteEInvoiceCPByCPCode takes only a code.
        ''' </summary>
        <OperationContract()>
        Function GetEInvoiceCPByCPCode(ByVal DupNewCode As String) As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable
        <OperationContract()>
        Function GetEqtImpairmentHolding(ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date) As DsProGenBo.pvBoAAAPositionMstHstGetEqtImpairmentHoldingDataTable
        ''' <summary>
        ''' Returns the type that SaveFundExpensesPayment accepts.
        ''' </summary>
        <OperationContract()>
        Function GetExpPaymentByFundNExpNDateNUploaded(ByVal FundObjID As String, ByVal ExpType As String, ByVal SubmissionDate As Date, ByVal SubmissionEndDate As Date, ByVal Status As String) As DsProGenGST.BoAAAExpPaymentTrnDataTable
        <OperationContract()>
        Function GetFoAAAInstructionTrn() As DsProGenFo.FoAAAInstructionTrnDataTable
        <OperationContract()>
        Function GetFoAAAInstructionTrnByID(ByVal qInstructionID As String) As DsProGenFo.FoAAAInstructionTrnDataTable
        <OperationContract()>
        Function GetFoAAAInstructionTrnByStatus() As DsProGenFo.FoAAAInstructionTrnDataTable
        <OperationContract()>
        Function GetFoAAAInstructionTrnByMultipleID(ByVal RepID As String) As DsProGenFo.FoAAAInstructionTrnDataTable
        <OperationContract()>
        Sub GetFPXEMandateRecord()
        ''' <summary>
        ''' Returns the sp_GetFundExpenses4TranApproval table, whose row has no properties, so
        ''' columns are read by name. DtBizDate and GetBoBizDate are adjacent Dates, so a swap
        ''' compiles silently.
        ''' </summary>
        <OperationContract()>
        Function GetFundExpenses4TranApproval(ByVal DtBizDate As Date, ByVal GetBoBizDate As Date, ByVal BaseCurrencyCountryCode As String, ByVal Site As String) As DsProGenGST.sp_GetFundExpenses4TranApprovalDataTable
        <OperationContract()>
        Function GetGSTAmtNServAmtbyTBDateNShortGL(ByVal MainMonth As String, ByVal LongGL As String, ByVal ShortGL As String) As DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable
        ''' <summary>
        ''' Returns an untyped DataTable, so its schema is whatever the reply carries and nothing is
        ''' checked at compile time.
        ''' </summary>
        <OperationContract()>
        Function GetGSTByUploadFlag(ByVal UploadFlag As Integer) As DataTable
        ''' <summary>
        ''' Together with GetGSTClientSdf, GetGSTRateSdfByCountryNDate, GetGSTRateSdf,
        ''' UpdateGSTClient and UpdateGSTRate, this moves the two typed GST tables in both
        ''' directions, so a fetched table can be changed and sent back.
        ''' </summary>
        <OperationContract()>
        Function GetGSTClientSdfByClientCode(ByVal ClientCode As String) As DsProGenGST.aaAAAGSTClientSdfDataTable
        <OperationContract()>
        Function GetGSTRateSdfByCountryNDate(ByVal Country As String, ByVal EffectiveDate As Date) As DsProGenGST.aaAAAVATRateSdfDataTable
        <OperationContract()>
        Function GetGSTTrnByFundNPayDate(ByVal Fund As String, ByVal PayDateFrom As Date, ByVal PayDateTo As Date, ByVal UploadSts As Integer) As DsProGenGST.BoAAAGSTPaymentTrnDataTable
        <OperationContract()>
        Function GetInvEvtGrpIDLookup(ByVal EvtDecID As String, ByVal Top As Integer) As DsProEqtBo.InvEventLookupDataTable
        <OperationContract()>
        Function GetInvEvtGrpRec(ByVal GroupID As String) As DsProEqtBo.BoAAAInvEventTrnDataTable
        ''' <summary>
        ''' Untyped, unlike IRSCshFlow, which returns a typed cash-flow table.
        ''' </summary>
        <OperationContract()>
        Function GetIRSCashFlow(ByVal MasterBuyID As String) As DataTable
        ''' <summary>
        ''' arg5 is a Boolean and arg6 a String; TradeDate and TradeDate2 are adjacent Dates.
        ''' </summary>
        <OperationContract()>
        Function GetIRSTrnListing(ByVal FundCode As String, ByVal IRSType As String, ByVal TradeDate As Date, ByVal TradeDate2 As Date, ByVal TrnCode As String, ByVal arg5 As Boolean, ByVal arg6 As String) As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable
        <OperationContract()>
        Function GetMissingBPAMRatings(ByVal DtBizDate As Date) As DataTable
        <OperationContract()>
        Function GetModelPortfolioFundDetail(ByVal qFundCode As String) As DsProGenFo.ModelPortfolioFundDetailsDataTable
        <OperationContract()>
        Function GetModelPortfolioFundList(ByVal Model As String) As DsProGenFo.ModelPortfolioFundListDataTable
        <OperationContract()>
        Function GetModelPortfolioOverview() As DsProGenFo.ModelPortfolioOverviewDataTable
        ''' <summary>
        ''' HoldBasis is an Integer; the result is an untyped DataTable.
        ''' </summary>
        <OperationContract()>
        Function GetMultiPurposeCorpEvtHolding(ByVal Stock As String, ByVal HoldBasis As Integer, ByVal ValueDate As Date, ByVal AccDate As Date) As DataTable
        <OperationContract()>
        Function GetMultiPurposeHolding(ByVal AccDate As Date, ByVal qFundCode As String, ByVal BndStock As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Sub GetPaymentGatewayRecord()
        ''' <summary>
        ''' Returns the same type as the parameterless pGetLimitPercentage.
        ''' </summary>
        <OperationContract()>
        Function GetPriceChangeLimitByCorpEvtType(ByVal value As String) As DsProGenBo.pGetLimitPercentageDataTable
        <OperationContract()>
        Function GetSettByAccDate(ByVal dateValue As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String) As DsProGenBo.pBoAAASettTranDataTable
        <OperationContract()>
        Function GetSettlementView(ByVal ProductType As String, ByVal SettleDate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.v_BoAAASettlementTrnReversalDataTable
        ''' <summary>
        ''' Shares its return type with GetSettlementView but takes a different parameter order,
        ''' with arg0 and arg3 as Strings.
        ''' </summary>
        <OperationContract()>
        Function GetSettlementViewbyTrnCode(ByVal arg0 As String, ByVal SettleDate As Date, ByVal TrnCode As String, ByVal arg3 As String, ByVal StockCode As String) As DsProGenBo.v_BoAAASettlementTrnReversalDataTable
        ''' <summary>
        ''' The parameter is named ToShortDateString but is a Date, so the full value including any
        ''' time part is sent and no string formatting takes place.
        ''' </summary>
        <OperationContract()>
        Function GetsettleTrnByAccDate(ByVal ToShortDateString As Date) As DsProGenBo.BoAAASettlementTrnDataTable
        ''' <summary>
        ''' dsProGenBo is cased differently from DsProGenBo but names the same type, since VB is
        ''' case-insensitive.
        ''' </summary>
        <OperationContract()>
        Function GetSettMasterDetails(ByVal qEventTrxID As String, ByVal FundCode As String, ByVal StockCode As String, ByVal FromDate As Date) As dsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable
        ''' <summary>
        ''' arg0 is an Integer and comes before the string keys.
        ''' </summary>
        <OperationContract()>
        Function GetStock(ByVal arg0 As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal MasterID As String, ByVal ProductType As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetTranbyAssetClassTrnCodeFundStock(ByVal AssetClass As String, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal Startdate As Date) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetTranByEventID(ByVal EditTrnID As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetTranByTradeDate(ByVal DateValue As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetTranSettMasterDetails(ByVal qEventTrxID As String, ByVal FundCode As String, ByVal StockCode As String, ByVal FromDate As Date) As dsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable
        <OperationContract()>
        Function GetUnReversedTrnByTradeDateandProductType(ByVal TranDate As Date, ByVal ProductType As String) As DsProGenBo.v_BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetUnsettleTrnByPayDateProdtypeFundStockCPCodeUTFlag(ByVal SettleDate As Date, ByVal ProductType As String, ByVal FundCode As String, ByVal StockCode As String, ByVal BrokerCode As String) As DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable
        <OperationContract()>
        Function GetUOBKHSIFlag(ByVal qFundCode As String) As DsProGenFo.SELDALIX_MstClient_GetSIDataTable
        ''' <summary>
        ''' risMsg comes back from the service in the reply; risFolder is sent only.
        ''' </summary>
        <OperationContract()>
        Function ImportECL_StagingPolicy(ByVal DtBizDate As Date, ByRef risMsg As String, ByVal risFolder As String) As Boolean
        ''' <summary>
        ''' Two ByRef strings, so both CheckResult and FilePathResult are replaced by the values in
        ''' the reply.
        ''' </summary>
        <OperationContract()>
        Function ImportTmpBPAMERS_Staging(ByVal DtBizDate As Date, ByRef CheckResult As String, ByRef FilePathResult As String) As Boolean
        <OperationContract()>
        Function IRSCshFlow(ByVal FundCode As String, ByVal StockCode As String, ByVal arg2 As String, ByVal IRSType As String) As DsProDevBo.spGenIRSCashFlowDataTable
        ''' <summary>
        ''' A ByRef DataTable is serialized out and a new table is deserialized from the reply into
        ''' the caller's variable, so other references to the original table do not see the changes.
        ''' It also needs a TableName.
        ''' </summary>
        <OperationContract()>
        Sub IRSDTwithLimit(ByRef dt As DataTable, ByVal StockCode As String, ByVal Currency As String, ByVal arg3 As String, ByVal DateDiff As Integer, ByVal BizDate As Date, ByVal arg6 As Boolean)
        ''' <summary>
        ''' DtOri is ByVal in a Sub, so any change the service makes to its copy never reaches the
        ''' caller.
        ''' </summary>
        <OperationContract()>
        Sub IRSFixing(ByVal DtOri As DataTable, ByVal FixDate As Date, ByVal AutoSettle As Boolean, ByVal IntInAdv As Boolean)
        ''' <summary>
        ''' Fifteen positional parameters, six of them Dates (NCD, LCD, NCD2, PurchaseDate,
        ''' MaturityDate, MinValue) and three Decimals, so swaps within those groups compile
        ''' silently. The result is a Double.
        ''' </summary>
        <OperationContract()>
        Function IRSInterest(ByVal qMasterID As String, ByVal UnitFaceValue As Double, ByVal calcFloatRate As Decimal, ByVal FixedRate As Decimal, ByVal NCD As Date, ByVal LCD As Date, ByVal NCD2 As Date, ByVal PurchaseDate As Date, ByVal MaturityDate As Date, ByVal DayCountBasis As Integer, ByVal Frequency As String, ByVal CSwapCurr As String, ByVal IsFRA As Boolean, ByVal MinValue As Date, ByVal calcFloatRate2 As Decimal) As Double
        <OperationContract()>
        Function LoadFWDHoldingbyFundNStock(ByVal qFundCode As String, ByVal qStockCode As String, ByVal qMasterID As String) As DataTable
        <OperationContract()>
        Function LoadIRSHoldingbyFundNStock(ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockDataTable
        <OperationContract()>
        Function pGetLimitPercentage() As DsProGenBo.pGetLimitPercentageDataTable
        ''' <summary>
        ''' StartDate and EndDate are Strings here, not Dates, and UTFlag is a Short.
        ''' </summary>
        <OperationContract()>
        Function pPriceChangeCheck(ByVal StartDate As String, ByVal EndDate As String, ByVal g_CurrentCompanyID As String, ByVal FundCode As String, ByVal arg4 As String, ByVal UTFlag As Short) As DsProGenBo.pPriceChangeCheckDataTable
        ''' <summary>
        ''' Returns only a Boolean, so no message comes back with a failure.
        ''' </summary>
        <OperationContract()>
        Function ReverseFWDEvent(ByVal GroupID As String, ByVal RevAccDate As Date, ByVal RevDate As Date, ByVal KeyStr As String) As Boolean
        <OperationContract()>
        Function ReverseIRSEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date, ByVal RevDate As Date, ByVal CheckState As String) As Boolean
        ''' <summary>
        ''' Returns a Boolean and also sends ErrMsg back through its ByRef parameter.
        ''' </summary>
        <OperationContract()>
        Function SaveFundExpensesPayment(ByVal DT As DsProGenGST.BoAAAExpPaymentTrnDataTable, ByRef ErrMsg As String) As Boolean
        ''' <summary>
        ''' Message is ByVal, so unlike SaveFundExpensesPayment only the Boolean returns.
        ''' </summary>
        <OperationContract()>
        Function SaveFundExpensesPaymentByPaymentIDAction(ByVal DT As DataTable, ByVal Message As String) As Boolean
        ''' <summary>
        ''' IsSplit and IsBatch are adjacent Booleans, and AccDate and RevDate adjacent Dates.
        ''' </summary>
        <OperationContract()>
        Function SaveSplitCorpEvtTrn(ByVal DTSO As DsProEqtBo.spGetCorpEvtSplitDataDataTable, ByVal AccDate As Date, ByVal RevDate As Date, ByVal mnRemarks As String, ByVal IsSplit As Boolean, ByVal IsBatch As Boolean) As Boolean
        ''' <summary>
        ''' Takes no input and returns nothing; the caller learns only completion or a fault.
        ''' </summary>
        <OperationContract()>
        Sub SELDALIX_LoadCSV_AgentMiscCommTran()
        <OperationContract()>
        Sub SELDALIX_MstClient_UpdateSI(ByVal FundCode As String)
        <OperationContract()>
        Sub SELDALIX_ProcessFundPrice(ByVal qStockCode As String, ByVal Price As Decimal, ByVal PriceDate As Date)
        <OperationContract()>
        Sub SELDALIX_RejectRSPOrder(ByVal arg0 As String)
        ''' <summary>
        ''' Differs from UpdateSettReverse by the extra RevDate and qTrnCode. ReversalDate and
        ''' RevDate are adjacent Dates.
        ''' </summary>
        <OperationContract()>
        Sub SettReverse(ByVal qSettleID As String, ByVal ReversalDate As Date, ByVal RevDate As Date, ByVal qTrnCode As String)
        <OperationContract()>
        Sub TemporaryqAgentCodeImport()
        ''' <summary>
        ''' Compare UpdateTranReverse, which takes only an ID and one date.
        ''' </summary>
        <OperationContract()>
        Sub TranReverse(ByVal qEventTrxID As String, ByVal RevDate As Date, ByVal TradeDate As Date)
        <OperationContract()>
        Sub Update_aaEqtFreezeTrnLog(ByVal dsFrzTrnLog As DsProEqtBo.aaEqtFreezeTrnLogDataTable)
        <OperationContract()>
        Sub Update_Workflow_API(ByVal ThirdPartyRefId As String, ByVal qFundCode As String, ByVal WorkflowID As String, ByVal GetIPAddress As String)
        ''' <summary>
        ''' Takes the type returned by GetaaAAASqlEnqSdfByID.
        ''' </summary>
        <OperationContract()>
        Sub UpdateaaAAASqlEnqSdf(ByVal DTTemplate As dsSDFGeneral.aaAAASqlEnqSdfDataTable)
        ''' <summary>
        ''' Takes the type returned by GetBoAAASSPIHstByDateStock.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBoAAASSPIHst(ByVal DTSearch As DsProBndBo.BoAAASPPIHstDataTable)
        <OperationContract()>
        Sub UpdateEInvoiceCP(ByVal p_aaAAAEInvoiceCounterPartyTable As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable)
        ''' <summary>
        ''' Takes the type returned by all four GetFoAAAInstructionTrn operations.
        ''' </summary>
        <OperationContract()>
        Sub UpdateFoAAAInstructionTrn(ByVal FoAAAInstructionTrnDataTable As DsProGenFo.FoAAAInstructionTrnDataTable)
        ''' <summary>
        ''' Freeze is untyped and needs a TableName; arg3 is a String and arg4 a Boolean.
        ''' </summary>
        <OperationContract()>
        Sub UpdateFreezeControl(ByVal Freeze As DataTable, ByVal qFacilityID As String, ByVal deAccDate As Date, ByVal arg3 As String, ByVal arg4 As Boolean)
        <OperationContract()>
        Sub UpdateGSTClient(ByVal DT As DsProGenGST.aaAAAGSTClientSdfDataTable)
        <OperationContract()>
        Sub UpdateGSTRate(ByVal DT As DsProGenGST.aaAAAVATRateSdfDataTable)
        ''' <summary>
        ''' Takes the type GetInvEvtGrpRec returns and returns a String.
        ''' </summary>
        <OperationContract()>
        Function UpdateInvEventTrn(ByVal DT_InvEvt As DsProEqtBo.BoAAAInvEventTrnDataTable, ByVal EvtGrpID As String) As String
        <OperationContract()>
        Function UpdateIRBMNo(ByVal res As String) As String
        <OperationContract()>
        Sub UpdateMstFromSPPIHst(ByVal DtDate As Date)
        <OperationContract()>
        Sub UpdateMstHst_UnderlyingUpload(ByVal DateValue As Date, ByVal arg1 As Integer, ByVal DTResult As DataTable)
        ''' <summary>
        ''' A Sub whose only output is risMsg, sent back in the reply.
        ''' </summary>
        <OperationContract()>
        Sub UpdateMstWithPSECL(ByVal DtBizDate As Date, ByRef risMsg As String)
        ''' <summary>
        ''' Like UpdateMstWithPSECL, the ByRef str is the only value returned.
        ''' </summary>
        <OperationContract()>
        Sub UpdateMstWithSPPI(ByVal DtBizDate As Date, ByRef str As String)
        <OperationContract()>
        Sub UpdateSettlementTrnBySettleIDForCshMaturity(ByVal SettleID As String, ByVal AdjNewProcess As Double)
        ''' <summary>
        ''' arrHdr is serialized as an array and sent ByVal, so changes made by the service do not
        ''' come back.
        ''' </summary>
        <OperationContract()>
        Function UpdateSettlementTrnbyTrnID(ByVal arrHdr As String(), ByVal BackDated As Boolean, ByVal placedDate As Date, ByVal PayMode As String, ByVal PayRef As String, ByVal Remarks As String) As Boolean
        ''' <summary>
        ''' Takes the type GetsettleTrnByAccDate returns; the outcome is a Boolean.
        ''' </summary>
        <OperationContract()>
        Function UpdateSettleTranByDate(ByVal DT As DsProGenBo.BoAAASettlementTrnDataTable) As Boolean
        <OperationContract()>
        Sub UpdateSettReverse(ByVal qSettleID As String, ByVal ReversalDate As Date)
        ''' <summary>
        ''' Returns an Integer; OriginalStockCode and NewStockCode are adjacent Strings, so a swap
        ''' compiles silently.
        ''' </summary>
        <OperationContract()>
        Function UpdateStockCode(ByVal OriginalStockCode As String, ByVal NewStockCode As String, ByVal UpdateBy As String, ByVal StockName As String, ByVal Description As String) As Integer
        ''' <summary>
        ''' Takes the type FENNODEX_GetImportedTransactionProcessFlagX returns.
        ''' </summary>
        <OperationContract()>
        Sub UpdateTmpFENNODEX_AIMS_TradeImport(ByVal DT As DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable)
        <OperationContract()>
        Sub UpdateTranPayDate(ByVal qEventTrxID As String, ByVal editvalue As Date)
        <OperationContract()>
        Sub UpdateTranReverse(ByVal qEventTrxID As String, ByVal ReversalDate As Date)
        ''' <summary>
        ''' Parameterless, so the request carries no filter.
        ''' </summary>
        <OperationContract()>
        Function GetEInvoiceCP() As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable
        <OperationContract()>
        Function GetGSTClientSdf() As DsProGenGST.aaAAAGSTClientSdfDataTable
        <OperationContract()>
        Function GetGSTRateSdf() As DsProGenGST.aaAAAVATRateSdfDataTable
    End Interface

End Namespace
