' Stand-in for the ProcessingService service contract of the RS_ProcessingService service reference.
Imports System.ServiceModel

Namespace RS_ProcessingService

    <ServiceContract()>
    Partial Public Interface IProcessingService
        ''' <summary>
        ''' Every operation below is a plain OperationContract, so each call is request-reply: even
        ''' a Sub blocks until the service answers. Each ByRef argument is sent with the request and
        ''' replaced by the service's value in the reply. Here p1 and p2 are adjacent Strings whose
        ''' order is not checked.
        ''' </summary>
        <OperationContract()>
        Sub AdhocPriceUpload(ByVal p0 As Integer, ByVal p1 As String, ByVal p2 As String, ByVal Startdate As Date)
        ''' <summary>
        ''' Two positional Strings with the same shape as UpdateBetaXls and UpdateIssuerSizeXls, so
        ''' swapped arguments compile.
        ''' </summary>
        <OperationContract()>
        Sub AdhocUploadIndex(ByVal p0 As String, ByVal p1 As String)
        ''' <summary>
        ''' EndOfMonth and CurEndOfMonth are adjacent Dates, so their order is not checked.
        ''' msgWarning is ByRef and holds the service's value after the call.
        ''' </summary>
        <OperationContract()>
        Sub AgencyMonthEndExecution(ByVal qScriptID As String, ByVal Sequence As String, ByVal EndOfMonth As Date, ByVal CurEndOfMonth As Date, ByRef msgWarning As String)
        ''' <summary>
        ''' Err is ByRef and sits mid-list. AgentAcc, AgentOvr, AgentTrailer and AgentPmt are four
        ''' consecutive Booleans, so a misordering compiles.
        ''' </summary>
        <OperationContract()>
        Sub AgencyMonthEndRecalc(ByVal StartDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByRef Err As String, ByVal AgentAcc As Boolean, ByVal AgentOvr As Boolean, ByVal AgentTrailer As Boolean, ByVal AgentPmt As Boolean, ByVal UTFStockCode As String, ByVal CommAssetClass As String)
        ''' <summary>
        ''' StartDate and EndDate are adjacent Dates. Err is ByRef and comes back from the service.
        ''' </summary>
        <OperationContract()>
        Sub AgencyRecalcAgentBaseComm(ByVal StartDate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByRef Err As String)
        ''' <summary>
        ''' Has no ByRef argument, so the only feedback is completion or an exception. Startdate and
        ''' Startdate2 are both Dates.
        ''' </summary>
        <OperationContract()>
        Sub BidRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal Startdate2 As Date, ByVal FundCode As String, ByVal p5 As String)
        ''' <summary>
        ''' Twenty-nine ByVal arguments and no result, so failure surfaces only as an exception.
        ''' TranYTM, WSYTM, VAT, LCD and NCD travel as Strings while the prices and values are
        ''' Doubles.
        ''' </summary>
        <OperationContract()>
        Sub BndBackDatedTran(ByVal qFundCode As String, ByVal qStockCode As String, ByVal MasterBuyID As String, ByVal CostSC As Double, ByVal SCNetProceed As Double, ByVal UnitFaceValue As Double, ByVal psUnitFaceVal As Double, ByVal qTrnCode As String, ByVal TradeDate As Date, ByVal ValueDate As Date, ByVal RevDate As Date, ByVal TranYTM As String, ByVal qCPCode As String, ByVal TranPrice As Double, ByVal CrossTrade As String, ByVal qTranMethod As String, ByVal Remarks As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRateSF As Double, ByVal ParcelID As String, ByVal WSPrice As Double, ByVal WSYTM As String, ByVal WSProfit As String, ByVal WSSettledValue As Double, ByVal VAT As String, ByVal p26 As String, ByVal MaturityDate As Date, ByVal qInvType As String)
        ''' <summary>
        ''' Thirty-two ByVal arguments. Yield and WSYield are Doubles here, whereas BndBackDatedTran
        ''' takes TranYTM and WSYTM as Strings.
        ''' </summary>
        <OperationContract()>
        Sub BndBackDatedTranwithUpdateStatus(ByVal qFundCode As String, ByVal qStockCode As String, ByVal BndBuyTrnID As String, ByVal Cost As Double, ByVal Proceed As Double, ByVal FaceValue As Double, ByVal AccInt As Double, ByVal qTrnCode As String, ByVal TradeDate As Date, ByVal ValueDate As Date, ByVal AccDate As Date, ByVal Yield As Double, ByVal qCPCode As String, ByVal Price As Double, ByVal CrossTrade As String, ByVal qTranMethod As String, ByVal MmEditRemark As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRateSF As Double, ByVal ParID As String, ByVal WSPrice As Double, ByVal WSYield As Double, ByVal WSProfit As String, ByVal WSSettledValue As Double, ByVal OtherFees As Double, ByVal qInstructionID As String, ByVal MaturityDate As Date, ByVal qInvType As String, ByVal qBndTrnID As String, ByVal p30 As Boolean, ByVal AutoIncomeWithdrawal As String)
        ''' <summary>
        ''' BndTrading needs a TableName in order to serialize. ImpairDate, ImpairDate2 and
        ''' ImpairDate3 are consecutive Dates, MaturityDate is a String, and CrossTrade is an
        ''' Integer here rather than the String used in BndBackDatedTran.
        ''' </summary>
        <OperationContract()>
        Sub BndSaveBackDatedTransactions(ByVal BndTrading As DataTable, ByVal StockCode As String, ByVal TrnCode As String, ByVal ImpairDate As Date, ByVal ImpairDate2 As Date, ByVal ImpairDate3 As Date, ByVal Yield As String, ByVal CounterParty As String, ByVal v_dblNewPrice As Double, ByVal CrossTrade As Integer, ByVal TranMethod As Integer, ByVal Comment As String, ByVal LCD As String, ByVal NCD As String, ByVal CalcPrice As Integer, ByVal CalcBuyYield As Integer, ByVal InstructionID As String, ByVal MaturityDate As String)
        ''' <summary>
        ''' Takes the same leading Integer, Integer, Date, Date layout as the revaluation operations
        ''' but has no ByRef Msg.
        ''' </summary>
        <OperationContract()>
        Sub BondReDiminution(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ChkAccInt As Boolean)
        ''' <summary>
        ''' Uses the shared revaluation layout: two Integers, two Dates, ByRef Msg, then the
        ''' FundGroup and StockCode Strings. It adds ChkAccInt at the end.
        ''' </summary>
        <OperationContract()>
        Sub BondRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal ChkAccInt As Boolean)
        ''' <summary>
        ''' SDivValDate is a String while DateEditPricingDate is a Date. SDividendOK is ByRef and
        ''' returns the service's value.
        ''' </summary>
        <OperationContract()>
        Sub CloseUnitPricing(ByVal SDivValDate As String, ByVal SDivFundCode As String, ByVal p2 As Boolean, ByVal SDivGridRow As String, ByVal DateEditPricingDate As Date, ByVal True2 As Boolean, ByRef SDividendOK As String)
        ''' <summary>
        ''' Twenty-two arguments. Each OverWrite flag comes right before the Date it pairs with.
        ''' IntRate is Decimal while TradeVolume and PaidAmount are Double.
        ''' </summary>
        <OperationContract()>
        Sub CreateBAEvent(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CP As String, ByVal TrnCcy As String, ByVal IntRate As Decimal, ByVal TradeVolume As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal PlacementAccDate As Date, ByVal OverWriteMatAccDate As Boolean, ByVal MatureDate As Date, ByVal AutoSettleMaturity As Boolean, ByVal IntRcv As String, ByVal BACode As String, ByVal PaidAmount As Double)
        ''' <summary>
        ''' BackDate, BackDate2 and p16 are three consecutive Booleans, and p7 and p17 are Integers.
        ''' None of these orderings is checked by the compiler.
        ''' </summary>
        <OperationContract()>
        Sub CreateMargin(ByVal TrnType As String, ByVal FundCode As String, ByVal p2 As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CPCode As String, ByVal SettCurrency As String, ByVal p7 As Integer, ByVal TopUp As String, ByVal FacilityId As String, ByVal BankAccNo As String, ByVal Remark As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal BackDate As Boolean, ByVal BackDate2 As Boolean, ByVal p16 As Boolean, ByVal p17 As Integer)
        ''' <summary>
        ''' The same shape as BondReDiminution without ChkAccInt.
        ''' </summary>
        <OperationContract()>
        Sub CSHReDiminution(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal StockCode As String)
        ''' <summary>
        ''' The shared revaluation layout, which DCIRevaluation, DEVRevaluation, EQTRevaluation,
        ''' FWDRevaluation, IRSRevaluation and UTFRevaluation repeat exactly.
        ''' </summary>
        <OperationContract()>
        Sub CSHRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String)
        ''' <summary>
        ''' Same signature as CSHRevaluation, so calling the wrong one of the two is not caught at
        ''' compile time.
        ''' </summary>
        <OperationContract()>
        Sub DCIRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String)
        ''' <summary>
        ''' DevTable goes out, and Msg, FinMsg and FinID are all ByRef, carrying the service's
        ''' values back.
        ''' </summary>
        <OperationContract()>
        Sub DevDeal(ByVal DevTable As DataTable, ByRef Msg As String, ByRef FinMsg As String, ByRef FinID As String)
        <OperationContract()>
        Sub DEVRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String)
        ''' <summary>
        ''' Takes EntryMode first, then the same sequence as CreateBAEvent up to IntRcv, then
        ''' Omnibus and an Integer CshValuationMethod.
        ''' </summary>
        <OperationContract()>
        Sub EditReverseRollCashEvent(ByVal EntryMode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CP As String, ByVal TrnCcy As String, ByVal IntRate As Decimal, ByVal TradeVolume As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal PlacementAccDate As Date, ByVal OverWriteMatAccDate As Boolean, ByVal MatureDate As Date, ByVal AutoSettleMaturity As Boolean, ByVal IntRcv As String, ByVal Omnibus As String, ByVal CshValuationMethod As Integer)
        <OperationContract()>
        Sub EQTRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String)
        ''' <summary>
        ''' Returns a Boolean and also fills four ByRef Strings: Msg, Result, EODWarnMsg and
        ''' EOD_WrnMsg. Skip and Skip2 are separated by other arguments, so each must be set in its
        ''' own position.
        ''' </summary>
        <OperationContract()>
        Function ExecFunction(ByVal qScriptID As String, ByVal Cycle As Integer, ByRef Msg As String, ByRef Result As String, ByRef EODWarnMsg As String, ByVal Skip As Boolean, ByVal IsSODEOD As Boolean, ByVal AdHocCache As Integer, ByRef EOD_WrnMsg As String, ByVal Skip2 As Boolean) As Boolean
        ''' <summary>
        ''' DTFRX needs a TableName. p1 and False2 are adjacent Booleans.
        ''' </summary>
        <OperationContract()>
        Sub FRXBatchUpload(ByVal DTFRX As DataTable, ByVal p1 As Boolean, ByVal False2 As Boolean)
        ''' <summary>
        ''' AutoSettle is a Boolean but IsEdit is a String. bcurr1, bcurr2 and SettCurr are adjacent
        ''' Strings.
        ''' </summary>
        <OperationContract()>
        Sub FRXEvent(ByVal DTFRX As DataTable, ByVal TranType As String, ByVal TradeDate As Date, ByVal SpotDate As Date, ByVal CurrPair As String, ByVal bcurr1 As String, ByVal bcurr2 As String, ByVal SettCurr As String, ByVal FI As String, ByVal retailrate As Double, ByVal qAttrib As String, ByVal AutoSettle As Boolean, ByVal IsEdit As String)
        ''' <summary>
        ''' A shorter variant of FRXEvent that adds stCurrSecCode and has no TranType or retailrate.
        ''' </summary>
        <OperationContract()>
        Sub FRXEventMIDENO(ByVal DTFRX As DataTable, ByVal TradeDate As Date, ByVal SpotDate As Date, ByVal CurrPair As String, ByVal SettCurr As String, ByVal FI As String, ByVal stCurrSecCode As String, ByVal AutoSettle As Boolean, ByVal IsEdit As String)
        <OperationContract()>
        Sub FWDRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String)
        ''' <summary>
        ''' Returns a Boolean. PostJournal is an Integer and FeeType is a Double, so neither is a
        ''' String code.
        ''' </summary>
        <OperationContract()>
        Function GenAdHocMJ(ByVal FundGrp As String, ByVal AdHocDate As Date, ByVal PostJournal As Integer, ByVal AdHocAmt As Double, ByVal AdHocCurrency As String, ByVal FeeType As Double) As Boolean
        <OperationContract()>
        Function GenerateBloombergIntegrationUnits(ByVal Startdate As Date, ByVal Remarks As String) As Boolean
        ''' <summary>
        ''' GenerateBndMaturity has the identical signature, so the compiler cannot tell the two
        ''' apart at a call site. Msg is ByRef.
        ''' </summary>
        <OperationContract()>
        Sub GenerateBndCoupon(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal Startdate As Date, ByVal StockCode As String, ByVal FundCode As String)
        <OperationContract()>
        Sub GenerateBndMaturity(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal Startdate As Date, ByVal StockCode As String, ByVal FundCode As String)
        <OperationContract()>
        Sub GenerateCurrencyShadow(ByVal FundCode As String, ByVal Startdate As Date)
        ''' <summary>
        ''' Returns a Boolean and fills the ByRef Err. Startdate and Enddate are adjacent Dates.
        ''' </summary>
        <OperationContract()>
        Function GenerateDistributionEqualisationtoMJ(ByVal Startdate As Date, ByVal Enddate As Date, ByVal FundGrpCode As String, ByVal Remarks As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Sub GenerateRadarAudit(ByVal AuditDate As Date, ByVal FlagInitial As Boolean)
        ''' <summary>
        ''' AccDate, SettDate and AccDate2 are three consecutive Dates.
        ''' </summary>
        <OperationContract()>
        Sub GenerateSBLBillingArchiveMst(ByVal p0 As String, ByVal CPCode As String, ByVal AccDate As Date, ByVal SettDate As Date, ByVal AccDate2 As Date, ByVal Remarks As String)
        ''' <summary>
        ''' DTIndex needs a TableName. GenStartDate and GenEndDate are adjacent Dates.
        ''' </summary>
        <OperationContract()>
        Sub GenerateSpecialIndex(ByVal DTIndex As DataTable, ByVal GenStartDate As Date, ByVal GenEndDate As Date, ByVal p3 As String)
        ''' <summary>
        ''' TransCount is a ByRef Integer that carries a count back from the service.
        ''' </summary>
        <OperationContract()>
        Sub GenFundAcrrualFee(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal PostJou As Boolean, ByRef TransCount As Integer)
        ''' <summary>
        ''' Returns a Boolean. EndDate and EndDate2 are separated by WDLType, and WDLAmt is a
        ''' String.
        ''' </summary>
        <OperationContract()>
        Function GenPMEOMFeeAccrual(ByVal FundGrp As String, ByVal EndDate As Date, ByVal PostJournal As Integer, ByVal WDLType As String, ByVal EndDate2 As Date, ByVal WDLAmt As String, ByVal FundCoID As String) As Boolean
        ''' <summary>
        ''' DTCshHst needs a TableName, and Msg is ByRef.
        ''' </summary>
        <OperationContract()>
        Sub GenSpecialCshMaturity(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal DTCshHst As DataTable)
        ''' <summary>
        ''' Returns a Boolean. EndDate, EndDate2 and PostDate are Dates at separate positions, and
        ''' p5 is a Double.
        ''' </summary>
        <OperationContract()>
        Function GenWrapFeeAccrual(ByVal FundGrp As String, ByVal EndDate As Date, ByVal p2 As Integer, ByVal p3 As String, ByVal EndDate2 As Date, ByVal p5 As Double, ByVal FundCoID As String, ByVal PostDate As Date) As Boolean
        ''' <summary>
        ''' Only the FilePath string crosses the channel. No file content is sent by the client.
        ''' </summary>
        <OperationContract()>
        Sub ImportBndSecFrmBloombergTxt(ByVal FilePath As String, ByVal p1 As String, ByVal p2 As String)
        ''' <summary>
        ''' Returns a String and also fills the ByRef Err, so there are two separate outputs.
        ''' </summary>
        <OperationContract()>
        Function ImportMarketCapNYield(ByVal DTDivNMarketCap As DataTable, ByRef Err As String) As String
        ''' <summary>
        ''' Returns a String and also fills the ByRef SuccessMsg.
        ''' </summary>
        <OperationContract()>
        Function ImportMIDENOCustodianTxtByCycle(ByVal Cycle As Integer, ByRef SuccessMsg As String) As String
        <OperationContract()>
        Sub IRSRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String)
        ''' <summary>
        ''' Twenty-eight arguments with Msg ByRef near the end. p13 and False2 are adjacent
        ''' Booleans, and four Dates follow TradeDate and MaturityDate in a row.
        ''' </summary>
        <OperationContract()>
        Sub LNKEvent(ByVal DTLNK As DataTable, ByVal ParcelID As String, ByVal TrnCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal StartSettleDate As Date, ByVal ExpiryDate As Date, ByVal CP As String, ByVal SettCurrency As String, ByVal CurrencyPair As String, ByVal YTBank As Decimal, ByVal Remarks As String, ByVal p13 As Boolean, ByVal False2 As Boolean, ByVal StrikePrice As Decimal, ByVal SpotPrice As Decimal, ByVal PlaceAccDate As Date, ByVal MatAccDate As Date, ByVal ExpiryRate As Decimal, ByVal ParticipateRate As Decimal, ByVal UnderlyingAsset As String, ByVal ExcelBasis As Integer, ByVal ValCode As String, ByVal DerType As String, ByVal LNPrice As Decimal, ByRef Msg As String, ByVal FXConv As Boolean)
        ''' <summary>
        ''' TradeDate and TradeDate2 are both Dates, with AccDate and SettleDate between them. The
        ''' rates are Double while the amounts are Decimal.
        ''' </summary>
        <OperationContract()>
        Sub LoanEVT(ByVal EventID As String, ByVal MasterID As String, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal TradeDate2 As Date, ByVal LoanAccCode As String, ByVal FundCode As String, ByVal SCNetProceed As Decimal, ByVal TrnCode As String, ByVal PrincipalAmt As Decimal, ByVal IntRate As Double, ByVal InterestAmt As Decimal, ByVal PenaltyRate As Double, ByVal PenaltyAmt As Decimal, ByVal Expenses As Decimal, ByVal ExRate As Double, ByVal LPD As String, ByVal LDExpiryDate As Date, ByVal p19 As String, ByVal Remarks As String, ByVal ParcelID As String, ByVal p22 As Boolean)
        ''' <summary>
        ''' DTCashMstHst needs a TableName. Interest is a String.
        ''' </summary>
        <OperationContract()>
        Sub MMBatchUplift(ByVal DTCashMstHst As DataTable, ByVal UpliftDate As Date, ByVal Interest As String, ByVal Remarks As String)
        ''' <summary>
        ''' Three DataTables of the same declared type are positional, so swapping them compiles.
        ''' Err and the three Integer counts are ByRef.
        ''' </summary>
        <OperationContract()>
        Sub NorrotorCashPlacementProcessing(ByVal Upload As DataTable, ByVal Settle As DataTable, ByVal ForeignUpload As DataTable, ByRef Err As String, ByRef NoPL As Integer, ByRef NoMT As Integer, ByRef NoFPL As Integer)
        ''' <summary>
        ''' Msg, WarnInfo and SysWarnInfo are all ByRef and come back filled by the service.
        ''' </summary>
        <OperationContract()>
        Sub ProcessP2PTransaction(ByVal tblToProcess As DataTable, ByRef Msg As String, ByRef WarnInfo As String, ByRef SysWarnInfo As String)
        ''' <summary>
        ''' AutoSettleMaturity is a String here, whereas CreateBAEvent takes it as a Boolean.
        ''' </summary>
        <OperationContract()>
        Sub RecreateCashEvent(ByVal EventCode As String, ByVal FundCode As String, ByVal ShortCode As String, ByVal dtTradeDate As Date, ByVal MaturityDate As Date, ByVal StockSecurityID As String, ByVal CurrencyCode As String, ByVal IntRate As Decimal, ByVal Amount As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal AccDatePlace As Date, ByVal OverWriteMatAccDate As Boolean, ByVal AccDateMature As Date, ByVal AutoSettleMaturity As String, ByVal Interest As Double, ByVal Omnibus As String, ByVal CshValuationMethod As Integer)
        ''' <summary>
        ''' Thirty-seven arguments. FwdPtBnk is a Double while FwdPointBnk is a Decimal, and p26 and
        ''' p28 are Booleans separated by AutoSettle.
        ''' </summary>
        <OperationContract()>
        Sub RecreateFWDEvent(ByVal GroupID As String, ByVal MasterID As String, ByVal TransType As String, ByVal FundCode As String, ByVal dtTradeDate As Date, ByVal SpotDate As Date, ByVal MatDate As Date, ByVal AccDate As Date, ByVal FXDate As Date, ByVal KindfFX As Double, ByVal FwdPtBnk As Double, ByVal FIID As String, ByVal FwdPt As Decimal, ByVal FwdPtClient As Decimal, ByVal FwdPointBnk As Decimal, ByVal DealRate As Decimal, ByVal dbpurchasecost As Decimal, ByVal SettleBnkAmt As Double, ByVal WSProfit As Double, ByVal SettleCurr As String, ByVal StockCode As String, ByVal p21 As String, ByVal Remarks As String, ByVal DateTime As Date, ByVal KeyInBy As String, ByVal ParcelID As String, ByVal p26 As Boolean, ByVal AutoSettle As String, ByVal p28 As Boolean, ByVal HedgeTagKey As String, ByVal MasterBuyID As String, ByVal ValCode As String, ByVal OpenRefNo As String, ByVal PurchaseDate As Date, ByVal RefNo As String, ByVal RefRateClose As Decimal, ByVal DeliverFX As Integer)
        ''' <summary>
        ''' DTCollateral and DTMargin are adjacent DataTables, and both need a TableName. IntRate is
        ''' a String, and BackDate and BackDate2 are adjacent Booleans.
        ''' </summary>
        <OperationContract()>
        Sub ReverseRepoToCshEvent(ByVal TrnCode As String, ByVal Currency As String, ByVal SearchSecurityCode As String, ByVal PlacementDate As Date, ByVal ValueDate As Date, ByVal Maturity As Date, ByVal StockCode As String, ByVal SecurityCode As String, ByVal IntRate As String, ByVal Qty As Double, ByVal CustodianCPCode As String, ByVal SourceBankAcc As String, ByVal PayType As String, ByVal KeyInBy As String, ByVal AccDate As Date, ByVal BackDate As Boolean, ByVal BackDate2 As Boolean, ByVal AutoSettle As String, ByVal AutoSettleInt As Double, ByVal p19 As String, ByVal TotalNominalUnitAmount As Double, ByVal IsRepo As Boolean, ByVal DTCollateral As DataTable, ByVal DTMargin As DataTable, ByVal Threshold As Double)
        <OperationContract()>
        Sub ReverseUpliftment(ByVal qMasterID As String)
        ''' <summary>
        ''' Msg is ByRef and sits second.
        ''' </summary>
        <OperationContract()>
        Sub RollBondService(ByVal RevDate As Date, ByRef Msg As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal MasterBuyID As String, ByVal p5 As Boolean)
        <OperationContract()>
        Sub RollCashFXAvgCost(ByVal Startdate As Date, ByVal FundCode As String, ByRef Msg As String)
        ''' <summary>
        ''' RollUTF has the same signature, including the ByRef Msg in fourth place.
        ''' </summary>
        <OperationContract()>
        Sub RollCSHNew(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String, ByVal p4 As Boolean)
        ''' <summary>
        ''' Shares its signature with RollFWD and RollIRS, with Msg ByRef in second place.
        ''' </summary>
        <OperationContract()>
        Sub RollDerivative(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String)
        ''' <summary>
        ''' Msg is ByRef and comes last, after the Boolean p3.
        ''' </summary>
        <OperationContract()>
        Sub RollEQT(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByVal p3 As Boolean, ByRef Msg As String)
        ''' <summary>
        ''' ExpFlag and GSTExpFlag are adjacent Integers.
        ''' </summary>
        <OperationContract()>
        Sub RollEQTExpenses(ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal p3 As String, ByVal ExpFlag As Integer, ByVal GSTExpFlag As Integer)
        <OperationContract()>
        Sub RollExchange(ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String)
        <OperationContract()>
        Sub RollFWD(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String)
        ''' <summary>
        ''' p2 precedes FundGroup and StockCode, making three adjacent Strings.
        ''' </summary>
        <OperationContract()>
        Sub RollGains(ByVal Startdate As Date, ByVal EndDate As Date, ByVal p2 As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal IsFundGroup As Boolean)
        ''' <summary>
        ''' Returns a Boolean. Startdate and Enddate are adjacent Dates.
        ''' </summary>
        <OperationContract()>
        Function RollGLCode(ByVal FundCode As String, ByVal Startdate As Date, ByVal Enddate As Date) As Boolean
        <OperationContract()>
        Sub RollIRS(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String)
        <OperationContract()>
        Sub RollLNK(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String)
        ''' <summary>
        ''' p3 and p4 are adjacent Strings, and IsFundGroup comes last.
        ''' </summary>
        <OperationContract()>
        Sub RollNAV(ByVal p0 As Integer, ByVal Startdate As Date, ByVal FundGroup As String, ByVal p3 As String, ByVal p4 As String, ByVal IsFundGroup As Boolean)
        ''' <summary>
        ''' Msg is ByRef and comes after the Boolean p3.
        ''' </summary>
        <OperationContract()>
        Sub RollSBL(ByVal TradeDate As Date, ByVal qFundCode As String, ByVal qStockCode As String, ByVal p3 As Boolean, ByRef Msg As String)
        <OperationContract()>
        Sub RollTrialBalance(ByVal Startdate As Date, ByVal FundGroup As String, ByVal IsFundGroup As Boolean)
        <OperationContract()>
        Sub RollUTF(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String, ByVal p4 As Boolean)
        <OperationContract()>
        Sub SaveCashTransfer(ByVal TransferData As DataTable)
        ''' <summary>
        ''' DT needs a TableName. bNew, p2 and p3 have different types, so misordering them fails to
        ''' compile.
        ''' </summary>
        <OperationContract()>
        Sub SaveGSTPmt(ByVal DT As DataTable, ByVal bNew As Boolean, ByVal p2 As Integer, ByVal p3 As String)
        ''' <summary>
        ''' Eight Dates run consecutively from DealDate to PurchaseDate, so their order is entirely
        ''' unchecked. Several Decimal rates are adjacent as well.
        ''' </summary>
        <OperationContract()>
        Sub SaveIRSTrn(ByVal DTIRS As DataTable, ByVal GetIRSDerType As String, ByVal StockCode As String, ByVal TrnCode As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal AccDate As Date, ByVal PayDate As Date, ByVal MaturityDate As Date, ByVal LCD As Date, ByVal NCD As Date, ByVal PurchaseDate As Date, ByVal CPCode As String, ByVal SettCurr As String, ByVal FixedRate As Decimal, ByVal ExcelBasis As Integer, ByVal Frequency As String, ByVal FloatIndex As String, ByVal FloatRate As Decimal, ByVal LCDFloatRate As Decimal, ByVal Remarks As String, ByVal ValCode As String, ByVal CRate As Decimal, ByVal CSwapRate As Decimal, ByVal CLCDRate As Decimal, ByVal CLCDSwapRate As Decimal, ByVal CFloatIndex As String, ByVal CSwapFloatIndex As String, ByVal IntInAdv As Boolean, ByVal TrnID As String)
        ''' <summary>
        ''' Uses the revaluation layout but with FundCode in place of FundGroup.
        ''' </summary>
        <OperationContract()>
        Sub SblRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundCode As String, ByVal StockCode As String)
        <OperationContract()>
        Sub SodGenTranCsh(ByVal p0 As Integer, ByVal p1 As String)
        ''' <summary>
        ''' Count is a ByRef Integer. Startdate and PaymentDate are separated by PaymentType.
        ''' </summary>
        <OperationContract()>
        Sub SplitServNGSTFee(ByVal FundCode As String, ByVal Startdate As Date, ByVal PaymentType As String, ByVal PaymentDate As Date, ByVal Payment As Boolean, ByVal UTFlg As Integer, ByRef Count As Integer)
        ''' <summary>
        ''' Five Strings follow Cycle, so their order is unchecked.
        ''' </summary>
        <OperationContract()>
        Sub TargetEODCorrection(ByVal Cycle As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String, ByVal p4 As String, ByVal p5 As String)
        ''' <summary>
        ''' Pending, Done and Failed are ByRef Integers, and Msg is ByRef too, so the service's
        ''' counts come back.
        ''' </summary>
        <OperationContract()>
        Sub TranProcessing(ByVal ProductType As String, ByVal Cycle As Integer, ByRef Pending As Integer, ByRef Done As Integer, ByRef Failed As Integer, ByRef Msg As String, ByVal UTFlag As String)
        ''' <summary>
        ''' Returns a Boolean and also fills the ByRef Msg and Err.
        ''' </summary>
        <OperationContract()>
        Function TransferRealFX(ByVal FundCode As String, ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Sub UpdateAssetCode(ByVal StockCode As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal AssetAccType As String, ByVal KeyInBy As String)
        <OperationContract()>
        Sub UpdateBetaXls(ByVal p0 As String, ByVal p1 As String)
        ''' <summary>
        ''' LCD, NCD, ReversalDate and ChangeStart are four consecutive Dates. AllowChanges is a
        ''' String.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBndLCDNCD(ByVal StockCode As String, ByVal LCD As Date, ByVal NCD As Date, ByVal ReversalDate As Date, ByVal ChangeStart As Date, ByVal AllowChanges As String)
        <OperationContract()>
        Sub UpdateInvestmentType(ByVal MasterId As String, ByVal Startdate As Date, ByVal Invtype As String, ByVal LabelCurrentInvtype As String)
        <OperationContract()>
        Sub UpdateIssuerSizeXls(ByVal p0 As String, ByVal p1 As String)
        <OperationContract()>
        Sub UpdateRatingBondWeb(ByVal p0 As String, ByVal p1 As String)
        ''' <summary>
        ''' Takes no arguments and has no result.
        ''' </summary>
        <OperationContract()>
        Sub UpdateSettleBankAcc()
        ''' <summary>
        ''' arrDataIn is a String array. RecActSettle and RecActNotSettle are ByRef Integers that
        ''' come back filled.
        ''' </summary>
        <OperationContract()>
        Sub UpdateSettlementTrnbyTrnID(ByVal arrDataIn As String(), ByVal Backdated As Boolean, ByVal AccDate As Date, ByVal PayMode As String, ByVal PayRef As String, ByVal Remarks As String, ByRef RecActSettle As Integer, ByRef RecActNotSettle As Integer)
        <OperationContract()>
        Sub UpdateSODEOD(ByVal Process As String, ByVal Cycle As Integer)
        ''' <summary>
        ''' Twenty-seven arguments, with Trandate through Trandate5 as five consecutive Dates.
        ''' KeyInDate is a String here.
        ''' </summary>
        <OperationContract()>
        Sub UpliftMM(ByVal CashMtyStockCode As String, ByVal Year As Double, ByVal p2 As Boolean, ByVal Swap_Form As String, ByVal FromFund As String, ByVal ToFund As String, ByVal Trandate As Date, ByVal Trandate2 As Date, ByVal Trandate3 As Date, ByVal Trandate4 As Date, ByVal Trandate5 As Date, ByVal CashMMUplift_CostCenterStockCash As String, ByVal CashMtyCCY As String, ByVal SpotRate As Double, ByVal CostFC As Double, ByVal TotalAccruedInterestAES As Double, ByVal CostSC As Double, ByVal CostFC2 As Double, ByVal CostFC3 As Double, ByVal CashMMUplift_StockCode As String, ByVal CashMMUplift_Counterparty As String, ByVal CostSC2 As Double, ByVal Remark As String, ByVal AccruedInterest As Double, ByVal ParcelID As String, ByVal KeyInDate As String, ByVal KeyInBy As String)
        ''' <summary>
        ''' DTTrans needs a TableName. CasePlacement is an Integer.
        ''' </summary>
        <OperationContract()>
        Sub UploadAllTypeCashBatchUpload(ByVal DTTrans As DataTable, ByVal CasePlacement As Integer, ByVal p2 As Boolean)
        <OperationContract()>
        Sub UploadAMLTOMS(ByVal dt As DataTable, ByVal p1 As Boolean)
        ''' <summary>
        ''' UploadPriceSCBVCAMTranProc has the identical signature.
        ''' </summary>
        <OperationContract()>
        Sub UploadCcySCBVCAMTranProc(ByVal Startdate As Date, ByVal p1 As String, ByVal p2 As String)
        <OperationContract()>
        Sub UploadPriceDP(ByVal p0 As Integer, ByVal Startdate As Date, ByVal p2 As String, ByVal p3 As String)
        <OperationContract()>
        Sub UploadPriceSCBVCAMTranProc(ByVal Startdate As Date, ByVal p1 As String, ByVal p2 As String)
        <OperationContract()>
        Sub UTFRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String)
        ''' <summary>
        ''' p1, p2 and p3 are adjacent Integers, and StrMessage is ByRef. CurRowFilter is sent as a
        ''' plain String.
        ''' </summary>
        <OperationContract()>
        Sub UTFTranProcessing(ByVal Cycle As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByRef StrMessage As String, ByVal p5 As String, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal strcmbUTFProcessGrp As String, ByVal ValueDate As Date, ByVal strcmbFundCoID As String, ByVal CurRowFilter As String)
    End Interface

End Namespace
