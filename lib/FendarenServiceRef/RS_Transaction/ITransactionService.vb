' Stand-in for the TransactionService service contract of the RS_Transaction service reference.
Imports System.ServiceModel

Namespace RS_Transaction

    <ServiceContract()>
    Partial Public Interface ITransactionService
        ''' <summary>
        ''' IsOneWay is left at its default, so every member is a request-reply operation: even a
        ''' Sub blocks until the service replies, and a service-side failure reaches the caller as a
        ''' fault exception. Operation names must stay unique, since WCF rejects overloads without
        ''' distinct Name values. The two date-like values here travel as Strings, so their format
        ''' is whatever the caller produced.
        ''' </summary>
        <OperationContract()>
        Sub AddSBLBillingTrn(ByVal StockCode As String, ByVal CP As String, ByVal ToShortDateString As String, ByVal ToShortDateString2 As String, ByVal BillingAmount As Double, ByVal MasterID As String, ByVal Remarks As String)
        ''' <summary>
        ''' DTBnd is an untyped DataTable, which needs its TableName set for serialization to
        ''' succeed. nCount is ByRef, so the value the service leaves in it is sent back and
        ''' overwrites the caller's variable.
        ''' </summary>
        <OperationContract()>
        Sub BatchTranProcess(ByVal DTBnd As DataTable, ByRef nCount As Integer)
        <OperationContract()>
        Function CalRatio(ByVal RadioGroupRatio As Integer, ByVal OldUnit As String, ByVal NewBonusUnit1 As String, ByVal OldUnit2 As String, ByVal TotalUnit1 As String) As Decimal
        <OperationContract()>
        Sub DeleteDeclareCorpEvt(ByVal evtIDString As String)
        <OperationContract()>
        Sub DeleteUnDeclareCorpEvt(ByVal data As String)
        ''' <summary>
        ''' Amounts here are Double while the typed tables use Decimal, so values moving between
        ''' them change type. Double keeps about 15 to 17 significant digits, so a Decimal with more
        ''' loses its tail. ErrKey is ByRef and comes back from the service.
        ''' </summary>
        <OperationContract()>
        Function EqtDeal(ByVal DeleteFlag As Integer, ByVal qTrnCode As String, ByVal qEventTrxID As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal qCPCode As String, ByVal CustodianCode As String, ByVal UnitFaceValue As Double, ByVal TranPrice As Double, ByVal WSPrice As Double, ByVal WSProfit As Double, ByVal WSSettledValue As Double, ByVal SCGrossProceed As Double, ByVal SCNetProceed As Double, ByVal MarriedDeal As String, ByVal TradeDate As Date, ByVal PayDate As Date, ByVal AccDate As Date, ByVal BrokerageFee As Double, ByVal ClearingFee As Double, ByVal StampDuty As Double, ByVal OtherFee As Double, ByVal VAT As Double, ByVal VATF As Double, ByVal SalesTax As Double, ByVal TransactionLevy As Double, ByVal GSTRevCharge As Double, ByVal CustodianFeeCC As Double, ByVal SettCurrency As String, ByVal ExchgRateSF As Double, ByVal Status As String, ByRef ErrKey As String, ByVal qMasterID As String) As Boolean
        <OperationContract()>
        Sub ExecuteSBLMaturity(ByVal DtRecallDate As Date, ByVal DtSettleDate As Date, ByVal ParcelID As String, ByVal RecallQty As Double, ByVal RecallReturn As Integer)
        ''' <summary>
        ''' MsgReturn is ByRef, so after the call it holds the value the service set.
        ''' </summary>
        <OperationContract()>
        Sub GenerateCorpEvt(ByVal arg0 As Boolean, ByVal ExDate As Date, ByVal EvtID As String, ByVal Cycle As Integer, ByRef MsgReturn As String, ByVal Curr As String)
        ''' <summary>
        ''' Returns an untyped DataTable, so callers read columns by name with no compile-time check
        ''' of the schema.
        ''' </summary>
        <OperationContract()>
        Function GetAccountViewListing(ByVal Startdate As Date, ByVal EndDate As Date, ByVal ProdType As String, ByVal ResultSet As Integer) As DataTable
        ''' <summary>
        ''' Ratio is Decimal while the rates and prices are Double, and RoundingDecPoint,
        ''' RoundingOpt, HoldBasis and ByGrossProceed are Integers. Same-typed arguments can be
        ''' swapped without a compile error, so calling with named arguments guards against shifted
        ''' positions.
        ''' </summary>
        <OperationContract()>
        Function GetAfterCorpEvtList(ByVal StockCode As String, ByVal EntStockCode As String, ByVal OrgCode As String, ByVal ExDate As Date, ByVal d_ExePrice As Double, ByVal Ratio As Decimal, ByVal DivRate As Double, ByVal TEDivRate As Double, ByVal TaxRate As Double, ByVal RoundingDecPoint As Integer, ByVal RoundingOpt As Integer, ByVal HoldBasis As Integer, ByVal LiveMode As Boolean, ByVal OthFeeRate As Double, ByVal d_ReinvestPrice As Double, ByVal ReinvestmentDate As Date, ByVal AccartualDate As Date, ByVal Curr As String, ByVal ByGrossProceed As Integer) As DataTable
        <OperationContract()>
        Sub GetAMLTransactionMonitoring(ByVal vDate As Date, ByVal vTotalNoOfRecord As Integer)
        <OperationContract()>
        Function GetBoAAAPositionTrn_SBL_Outstanding(ByVal GetBoBizDate As Date, ByVal SecCode As String, ByVal FundCode As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetBoAAAPositionTrnByTradeDateCP_EQTSBL(ByVal DtTradedate As Date, ByVal ObjectValue As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetCLAByParcelID(ByVal ParcelID As String) As String
        ''' <summary>
        ''' Returns the sp_ClientViewListing typed table; changing the column list in its
        ''' constructor changes what callers of this operation can read.
        ''' </summary>
        <OperationContract()>
        Function GetClientViewListing(ByVal HistoryDt As Date, ByVal FundCode As String, ByVal arg2 As String, ByVal PrincipalCode As String, ByVal ProductType As String, ByVal Level As Integer) As DsProGenBo.sp_ClientViewListingDataTable
        ''' <summary>
        ''' The result arrives as the sp_ClientViewTrans typed table, and all four filters are
        ''' Strings.
        ''' </summary>
        <OperationContract()>
        Function GetClientViewTrans(ByVal FundCode As String, ByVal AgentCode As String, ByVal StockCode As String, ByVal ProductCode As String) As DsProGenBo.sp_ClientViewTransDataTable
        ''' <summary>
        ''' The result uses the pBoAAAPositionMstHstSelectCurCorp table, whose rows have no typed
        ''' properties, so callers read CostFC, CostSC and the rest by column name.
        ''' </summary>
        <OperationContract()>
        Function GetCurEqtCorpList(ByVal GetCurCorp As Boolean, ByVal ExDate_CurCorpGrid As Date, ByVal Stock As String, ByVal EntStockCode As String) As DsProGenBo.pBoAAAPositionMstHstSelectCurCorpDataTable
        <OperationContract()>
        Function GetEvtDeclareIDLookUp(ByVal EvtDecID As String, ByVal Top As String) As DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable
        <OperationContract()>
        Function GetEvtDeclareTrnByID(ByVal EvtDeclareID As String) As DsProEqtBo.BoEqtEvtDeclareTrnDataTable
        <OperationContract()>
        Function GetEvtDeclareTrnListNStatus(ByVal ExDate As Date, ByVal Cycle As Integer) As DataTable
        ''' <summary>
        ''' This operation and GetFoAAATransactionTrnByUploadFlagEXC return the FoAAATransactionTrn
        ''' typed table. That is the same type UpdateFoAAATransactionTrn and ValidateXenosImportData
        ''' accept, so a table read here has the shape those operations take.
        ''' </summary>
        <OperationContract()>
        Function GetFoAAATransactionTrn_Error() As DsProGenFo.FoAAATransactionTrnDataTable
        ''' <summary>
        ''' The count comes back as a Double rather than an Integer, so comparisons and conversions
        ''' must allow for that type.
        ''' </summary>
        <OperationContract()>
        Function GetFoAAATransactionTrn_ErrorCount() As Double
        <OperationContract()>
        Function GetFoAAATransactionTrnByUploadFlagEXC() As DsProGenFo.FoAAATransactionTrnDataTable
        <OperationContract()>
        Function GetLstTrnByProductTypeNPrincipal(ByVal ProductType As String, ByVal PrincipalCode As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetMstSBLByStock(ByVal SecCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetPosTrnForEditingScreen(ByVal TrnCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PFCode As String, ByVal StockCode As String) As DataTable
        <OperationContract()>
        Function GetSBLBillingDrillDown(ByVal MonthEndDate As Date, ByVal CPCode As String, ByVal StockCode As String, ByVal Mode As Integer) As dsProLenBo.pSBLBillingDrillDownDataTable
        <OperationContract()>
        Function GetSBLBillingTran(ByVal CPCode As String, ByVal AccDate As Date) As dsProLenBo.SBLBillingAmountTrnDataTable
        <OperationContract()>
        Function GetSBLGeneratedTran(ByVal AccDate As Date, ByVal StockCode As String, ByVal CPCode As String) As dsProLenBo.v_BoAAAPositionTrnXtraDataTable
        <OperationContract()>
        Function GetSBLHoldingView(ByVal DtDate As Date, ByVal FundCode As String, ByVal SecCode As String) As dsProLenBo.sp_SBLHoldingViewDataTable
        <OperationContract()>
        Function GetSBLTotalMaturedUnitByMasterID(ByVal MasterID As String) As Decimal
        <OperationContract()>
        Function GetTotalSBLUnitByFundByStock(ByVal FundCode As String, ByVal StockCode As String) As Decimal
        ''' <summary>
        ''' Returns the trading-loss typed table, whose constructor passes qTradeLossID to
        ''' SetPrimaryKey. SaveFoTradingLossTrn and UpdateFoTradingLossTrn take the same table type.
        ''' </summary>
        <OperationContract()>
        Function GetTradingLostByID(ByVal TrdLossID As String) As DsProRskMo.FoAAATradingLostTrnDataTable
        <OperationContract()>
        Function GetTranByEventID(ByVal qEventTrxID As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetTransactionDataByFund_Stock_CP_TradeDate_TrnCode(ByVal FundCode As String, ByVal StockCode As String, ByVal CpCode As String, ByVal TradeDate As Date, ByVal TrnCode As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetTransactionDataByPurchaseDate_ContraTrade(ByVal FundCode As String, ByVal StockCode As String, ByVal CpCode As String, ByVal PurchaseDate As Date, ByVal TradeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable
        ''' <summary>
        ''' Parameters arg0 to arg9 plus Query mix Strings and Integers; a swap between same-typed
        ''' arguments still compiles, so declared order is the only guard.
        ''' </summary>
        <OperationContract()>
        Function GetTransactionView(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal arg5 As Integer, ByVal arg6 As String, ByVal arg7 As String, ByVal arg8 As String, ByVal arg9 As Integer, ByVal Query As String) As DataTable
        <OperationContract()>
        Function GetUnDeclareCorpEvt() As DsProEqtBo.BoEqtEvtDecTmpDataTable
        ''' <summary>
        ''' The result uses the pv_BoAAAPositionTrnSelectUnSettleTrn table, where only SCNetProceed
        ''' has a typed property.
        ''' </summary>
        <OperationContract()>
        Function GetUnsettleSBLTrn(ByVal SettleDate As Date) As DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable
        <OperationContract()>
        Function GetXenosSchedulerExceptionCount() As Double
        ''' <summary>
        ''' dataTable is untyped, and the Pool amounts are a long run of Doubles taken by position,
        ''' so each must be supplied in declared order.
        ''' </summary>
        <OperationContract()>
        Function ImportFromProgramInvestorTranUploadFile(ByVal dataTable As DataTable, ByVal StockCodeMarket As String, ByVal StockCodeUT As String, ByVal StockCodePM As String, ByVal StockCodePI As String, ByVal TradeDate As Date, ByVal SettleDatePI As Date, ByVal BuySell As String, ByVal PoolPrice As Double, ByVal PoolUnit As Double, ByVal PoolNP As Double, ByVal PoolSD As Double, ByVal PoolCF As Double, ByVal PoolBF As Double, ByVal PoolST As Double, ByVal PoolGP As Double, ByVal FundCodePool As String, ByVal Broker As String) As Boolean
        ''' <summary>
        ''' IncomeAdjSplitTran and IncomeAdjUpdateTran share an identical parameter list, so a call
        ''' can move between them without changing its arguments. AccDate here is a Boolean,
        ''' separate from the Date values RevDate and l_dtCycleDate.
        ''' </summary>
        <OperationContract()>
        Function IncomeAdjSplitTran(ByVal TrnID As String, ByVal l_dSCGrossProceed As Double, ByVal l_dSCNetProceed As Double, ByVal l_dSCTaxGrossProceed As Double, ByVal l_dSCTaxExempGrossProceed As Double, ByVal l_dSCOtherCharges As Double, ByVal l_dSCTaxAmount As Double, ByVal l_dSCIncPur As Double, ByVal l_dFCNetProceed As Double, ByVal l_dFCTaxGrossProceed As Double, ByVal l_dFCTaxExempGrossProceed As Double, ByVal l_dFCOtherCharges As Double, ByVal l_dFCTaxAmount As Double, ByVal l_dFCIncPur As Double, ByVal l_dCummFV As Double, ByVal l_dTBuyCapital As Double, ByVal l_dBCummCost As Double, ByVal Remarks As String, ByVal AccDate As Boolean, ByVal l_dtCycleDate As Date, ByVal RevDate As Date) As String
        <OperationContract()>
        Function IncomeAdjUpdateTran(ByVal TrnID As String, ByVal l_dSCGrossProceed As Double, ByVal l_dSCNetProceed As Double, ByVal l_dSCTaxGrossProceed As Double, ByVal l_dSCTaxExempGrossProceed As Double, ByVal l_dSCOtherCharges As Double, ByVal l_dSCTaxAmount As Double, ByVal l_dSCIncPur As Double, ByVal l_dFCNetProceed As Double, ByVal l_dFCTaxGrossProceed As Double, ByVal l_dFCTaxExempGrossProceed As Double, ByVal l_dFCOtherCharges As Double, ByVal l_dFCTaxAmount As Double, ByVal l_dFCIncPur As Double, ByVal l_dCummFV As Double, ByVal l_dTBuyCapital As Double, ByVal l_dBCummCost As Double, ByVal Remarks As String, ByVal AccDate As Boolean, ByVal l_dtCycleDate As Date, ByVal RevDate As Date) As String
        ''' <summary>
        ''' Taxes is Optional: VB fills in the declared default at the call site, so a value is
        ''' always sent. ErrMsg is ByRef and returns the service's value.
        ''' </summary>
        <OperationContract()>
        Function PropDeal(ByVal FundCode As String, ByVal StockCode As String, ByVal ParcelCode As String, ByVal TranType As String, ByVal TradeDate As Date, ByVal arg5 As Boolean, ByVal RentPerSF As Double, ByVal GrossRent As Double, ByVal StartDate As Date, ByVal RentPeriod As Integer, ByVal RentFreePeriod As Integer, ByVal RentDeposit As Double, ByVal RentDepositType As String, ByVal OtherDeposit As Double, ByVal Tenant As String, ByRef ErrMsg As String, ByVal TradeDate2 As Date, ByVal CP As String, ByVal ExchangeRate As String, ByVal Commission As String, ByVal OtherExpenses As String, ByVal StampDuty As String, ByVal SettleDate As Date, ByVal textValue As String, ByVal Remark As String, Optional ByVal Taxes As String = "") As Boolean
        ''' <summary>
        ''' Takes no arguments and returns nothing; the caller learns of a failure only through a
        ''' fault.
        ''' </summary>
        <OperationContract()>
        Sub RollSBLMaturityInterest()
        ''' <summary>
        ''' Takes the same trading-loss typed table that AddFoAAATradingLostTrnRow fills.
        ''' </summary>
        <OperationContract()>
        Sub SaveFoTradingLossTrn(ByVal SaveValue As DsProRskMo.FoAAATradingLostTrnDataTable)
        <OperationContract()>
        Sub SaveToTmpCorpEvtTable(ByVal CoprEvt As DataTable, ByVal EvtID As String, ByVal Stock As String, ByVal TranCode As String, ByVal ExDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal RegistrationMoney As String)
        <OperationContract()>
        Function SBLDeal(ByVal arg0 As String, ByVal FundCode As String, ByVal StockCode As String, ByVal TranType As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal UnitFaceValue As Double, ByVal CP As String, ByVal LendingFeeRate As String, ByVal arg9 As String, ByVal SettleDate As Date) As Boolean
        ''' <summary>
        ''' Returns an Integer and also reports through the ByRef MsgError, so one call yields two
        ''' results.
        ''' </summary>
        <OperationContract()>
        Function TransferGridViewTable(ByVal Grid As DataTable, ByVal TranCode As String, ByVal Stock As String, ByVal ExDate As Date, ByVal SettleDate As Date, ByVal DeyDivRate As Double, ByVal MemoEditRemarks As String, ByVal U_ID As String, ByVal AccDate As Date, ByVal EntStockCode As String, ByVal EntStockName As String, ByVal EntStockDesc As String, ByVal ExePrice As Double, ByVal MaturityDate As Date, ByVal HoldBasisIndex As Integer, ByVal ReinvestPrice As Double, ByVal ReinvestmentDate As Date, ByVal Curr As String, ByVal EvtID As String, ByVal ByGrossProceed As Integer, ByRef MsgError As String) As Integer
        ''' <summary>
        ''' Takes the BoAAAPositionTrn typed table, the type several Get operations above return.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBoAAAPositionTrn(ByVal DTUpd As DsProGenBo.BoAAAPositionTrnDataTable)
        <OperationContract()>
        Function UpdateEqtCorpEvt(ByVal dsTrn As DsProEqtBo.BoEqtEvtDeclareTrnDataTable, ByVal NewValue As Boolean) As String
        ''' <summary>
        ''' Arguments are positional and many are unnamed Integers (arg9 to arg13, arg38 to arg46).
        ''' A shifted value compiles and surfaces, if at all, only at run time.
        ''' </summary>
        <OperationContract()>
        Sub UpdateEqtTransaction(ByVal Empty As String, ByVal qTrnCode As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date, ByVal calcExchgRate As Double, ByVal UnitFaceValue As Double, ByVal calcRealisedGnL As Double, ByVal arg8 As String, ByVal arg9 As Integer, ByVal arg10 As Integer, ByVal arg11 As Integer, ByVal arg12 As Integer, ByVal arg13 As Integer, ByVal Empty2 As String, ByVal arg15 As Integer, ByVal AccDate As Date, ByVal Empty3 As String, ByVal calcPriceCurr As Integer, ByVal MemoEditRemarks As String, ByVal Now As Date, ByVal U_ID As String, ByVal arg22 As Boolean, ByVal AccDate2 As Date, ByVal arg24 As Integer, ByVal arg25 As String, ByVal arg26 As String, ByVal arg27 As String, ByVal arg28 As Integer, ByVal Gain As Double, ByVal TaxFreeIncome2 As Double, ByVal Expenses As Double, ByVal arg32 As String, ByVal DateValue As Date, ByVal arg34 As Integer, ByVal arg35 As Integer, ByVal lngHoldBasis As Integer, ByVal arg37 As Boolean, ByVal arg38 As Integer, ByVal arg39 As Integer, ByVal arg40 As Integer, ByVal arg41 As Integer, ByVal arg42 As Integer, ByVal arg43 As Integer, ByVal arg44 As Integer, ByVal arg45 As Integer, ByVal arg46 As Integer, ByVal DateValue2 As Date, ByVal rePortfolioCurrency As String, ByVal arg49 As Integer, ByVal Stock As String, ByVal qMasterID As String, ByVal arg52 As Boolean, ByVal arg53 As String, ByVal arg54 As Integer, ByVal arg55 As String, ByVal BankAccNo As String)
        <OperationContract()>
        Sub UpdateFoAAATransactionTrn(ByVal DT As DsProGenFo.FoAAATransactionTrnDataTable)
        <OperationContract()>
        Sub UpdateFoTradingLossTrn(ByVal FoTradingLoss As DsProRskMo.FoAAATradingLostTrnDataTable)
        <OperationContract()>
        Sub UpdateSBLBillingStatus(ByVal BillingStatus As Integer, ByVal qStockCode As String, ByVal qCPCode As String, ByVal AccDate As Date, ByVal qMasterID As String)
        ''' <summary>
        ''' Takes the aaServiceView typed table, whose six columns are defined in its constructor.
        ''' </summary>
        <OperationContract()>
        Sub UpdateServiceView(ByVal ServiceViewDt As DsProGenBo.aaServiceViewDataTable)
        <OperationContract()>
        Sub UpdateSettleCurrByEvtID(ByVal DECLAREID As String, ByVal Currency As String)
        <OperationContract()>
        Sub UpdateStatusByEvtID(ByVal EvtID As String)
        ''' <summary>
        ''' DTTrn is untyped; both the Boolean result and the ByRef ErrMsg come back to the caller.
        ''' </summary>
        <OperationContract()>
        Function UpdateTransactionBatchID(ByVal DTTrn As DataTable, ByVal BatchID As String, ByRef ErrMsg As String) As Boolean
        ''' <summary>
        ''' Takes the same FoAAATransactionTrn table type that GetFoAAATransactionTrnByUploadFlagEXC
        ''' returns, and returns nothing.
        ''' </summary>
        <OperationContract()>
        Sub ValidateXenosImportData(ByVal DT As DsProGenFo.FoAAATransactionTrnDataTable, ByVal arg1 As Boolean)
        <OperationContract()>
        Function GetXenosSchedulerException() As dsSDFGeneral.aaAAAAuditLogDataTable
        ''' <summary>
        ''' Unlike GetFoAAATransactionTrnByUploadFlagEXC, this returns an untyped DataTable, so its
        ''' columns are not bound to the FoAAATransactionTrn schema.
        ''' </summary>
        <OperationContract()>
        Function GetFoAAATransactionTrnByUploadFlagEXCBondUpload() As DataTable
    End Interface

End Namespace
