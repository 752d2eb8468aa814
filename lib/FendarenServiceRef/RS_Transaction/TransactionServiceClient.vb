' Stand-in for the TransactionService client of the RS_Transaction service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_Transaction

    Partial Public Class TransactionServiceClient
        Inherits ClientBase(Of ITransactionService)
        Implements ITransactionService

        ''' <summary>
        ''' Both arguments go straight to ClientBase, which builds one channel for this instance
        ''' from the binding and endpoint and reuses it for every call below; if that channel faults
        ''' after a communication failure, later calls on the same instance fail too, so a new
        ''' client must be constructed.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The call is synchronous: the seven arguments reach the channel in declared order, and
        ''' any service or transport error surfaces here as an exception, not a return value. The
        ''' two String parameters named ToShortDateString and ToShortDateString2 are forwarded as
        ''' text, unchanged.
        ''' </summary>
        Public Sub AddSBLBillingTrn(ByVal StockCode As String, ByVal CP As String, ByVal ToShortDateString As String, ByVal ToShortDateString2 As String, ByVal BillingAmount As Double, ByVal MasterID As String, ByVal Remarks As String) Implements ITransactionService.AddSBLBillingTrn
            Channel.AddSBLBillingTrn(StockCode, CP, ToShortDateString, ToShortDateString2, BillingAmount, MasterID, Remarks)
        End Sub

        ''' <summary>
        ''' nCount is ByRef both here and on the interface, as Implements demands, so a value the
        ''' channel writes back replaces the caller's variable; a caller passing 0 reads the
        ''' service's value after the call, not its own 0.
        ''' </summary>
        Public Sub BatchTranProcess(ByVal DTBnd As DataTable, ByRef nCount As Integer) Implements ITransactionService.BatchTranProcess
            Channel.BatchTranProcess(DTBnd, nCount)
        End Sub

        ''' <summary>
        ''' The Decimal result comes back from the channel as is. The four unit arguments travel as
        ''' String, so any parsing or validation of them happens on the far side, not in this class.
        ''' </summary>
        Public Function CalRatio(ByVal RadioGroupRatio As Integer, ByVal OldUnit As String, ByVal NewBonusUnit1 As String, ByVal OldUnit2 As String, ByVal TotalUnit1 As String) As Decimal Implements ITransactionService.CalRatio
            Return Channel.CalRatio(RadioGroupRatio, OldUnit, NewBonusUnit1, OldUnit2, TotalUnit1)
        End Function

        ''' <summary>
        ''' Forwards the identifier unchanged; returns nothing, so the only sign of failure is an
        ''' exception from the channel.
        ''' </summary>
        Public Sub DeleteDeclareCorpEvt(ByVal evtIDString As String) Implements ITransactionService.DeleteDeclareCorpEvt
            Channel.DeleteDeclareCorpEvt(evtIDString)
        End Sub

        ''' <summary>
        ''' Takes a single String named data and hands it over as given; no check for Nothing or an
        ''' empty value is made before the call.
        ''' </summary>
        Public Sub DeleteUnDeclareCorpEvt(ByVal data As String) Implements ITransactionService.DeleteUnDeclareCorpEvt
            Channel.DeleteUnDeclareCorpEvt(data)
        End Sub

        ''' <summary>
        ''' The 33 arguments are positional, and many adjacent ones share the Double type, so
        ''' swapping two fee values at a call site compiles silently. ErrKey sits ByRef between
        ''' Status and qMasterID; whatever the channel assigns to it is seen by the caller alongside
        ''' the Boolean result.
        ''' </summary>
        Public Function EqtDeal(ByVal DeleteFlag As Integer, ByVal qTrnCode As String, ByVal qEventTrxID As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal qCPCode As String, ByVal CustodianCode As String, ByVal UnitFaceValue As Double, ByVal TranPrice As Double, ByVal WSPrice As Double, ByVal WSProfit As Double, ByVal WSSettledValue As Double, ByVal SCGrossProceed As Double, ByVal SCNetProceed As Double, ByVal MarriedDeal As String, ByVal TradeDate As Date, ByVal PayDate As Date, ByVal AccDate As Date, ByVal BrokerageFee As Double, ByVal ClearingFee As Double, ByVal StampDuty As Double, ByVal OtherFee As Double, ByVal VAT As Double, ByVal VATF As Double, ByVal SalesTax As Double, ByVal TransactionLevy As Double, ByVal GSTRevCharge As Double, ByVal CustodianFeeCC As Double, ByVal SettCurrency As String, ByVal ExchgRateSF As Double, ByVal Status As String, ByRef ErrKey As String, ByVal qMasterID As String) As Boolean Implements ITransactionService.EqtDeal
            Return Channel.EqtDeal(DeleteFlag, qTrnCode, qEventTrxID, qFundCode, qStockCode, qCPCode, CustodianCode, UnitFaceValue, TranPrice, WSPrice, WSProfit, WSSettledValue, SCGrossProceed, SCNetProceed, MarriedDeal, TradeDate, PayDate, AccDate, BrokerageFee, ClearingFee, StampDuty, OtherFee, VAT, VATF, SalesTax, TransactionLevy, GSTRevCharge, CustodianFeeCC, SettCurrency, ExchgRateSF, Status, ErrKey, qMasterID)
        End Function

        ''' <summary>
        ''' RecallQty is Double while RecallReturn is Integer; both pass through untouched, with no
        ''' conversion or rounding done here.
        ''' </summary>
        Public Sub ExecuteSBLMaturity(ByVal DtRecallDate As Date, ByVal DtSettleDate As Date, ByVal ParcelID As String, ByVal RecallQty As Double, ByVal RecallReturn As Integer) Implements ITransactionService.ExecuteSBLMaturity
            Channel.ExecuteSBLMaturity(DtRecallDate, DtSettleDate, ParcelID, RecallQty, RecallReturn)
        End Sub

        ''' <summary>
        ''' MsgReturn is the only ByRef parameter and sits fifth, before Curr; callers must supply a
        ''' variable there to receive the channel's text.
        ''' </summary>
        Public Sub GenerateCorpEvt(ByVal arg0 As Boolean, ByVal ExDate As Date, ByVal EvtID As String, ByVal Cycle As Integer, ByRef MsgReturn As String, ByVal Curr As String) Implements ITransactionService.GenerateCorpEvt
            Channel.GenerateCorpEvt(arg0, ExDate, EvtID, Cycle, MsgReturn, Curr)
        End Sub

        ''' <summary>
        ''' Returns the untyped DataTable the channel yields, so callers reach its columns by name
        ''' or index with no compile-time checking.
        ''' </summary>
        Public Function GetAccountViewListing(ByVal Startdate As Date, ByVal EndDate As Date, ByVal ProdType As String, ByVal ResultSet As Integer) As DataTable Implements ITransactionService.GetAccountViewListing
            Return Channel.GetAccountViewListing(Startdate, EndDate, ProdType, ResultSet)
        End Function

        ''' <summary>
        ''' Nineteen positional arguments mixing Double, Decimal, Integer, Date and Boolean are
        ''' forwarded in declared order. Ratio is the only Decimal, and Curr and ByGrossProceed come
        ''' last, after the two dates.
        ''' </summary>
        Public Function GetAfterCorpEvtList(ByVal StockCode As String, ByVal EntStockCode As String, ByVal OrgCode As String, ByVal ExDate As Date, ByVal d_ExePrice As Double, ByVal Ratio As Decimal, ByVal DivRate As Double, ByVal TEDivRate As Double, ByVal TaxRate As Double, ByVal RoundingDecPoint As Integer, ByVal RoundingOpt As Integer, ByVal HoldBasis As Integer, ByVal LiveMode As Boolean, ByVal OthFeeRate As Double, ByVal d_ReinvestPrice As Double, ByVal ReinvestmentDate As Date, ByVal AccartualDate As Date, ByVal Curr As String, ByVal ByGrossProceed As Integer) As DataTable Implements ITransactionService.GetAfterCorpEvtList
            Return Channel.GetAfterCorpEvtList(StockCode, EntStockCode, OrgCode, ExDate, d_ExePrice, Ratio, DivRate, TEDivRate, TaxRate, RoundingDecPoint, RoundingOpt, HoldBasis, LiveMode, OthFeeRate, d_ReinvestPrice, ReinvestmentDate, AccartualDate, Curr, ByGrossProceed)
        End Function

        ''' <summary>
        ''' A Sub with only ByVal parameters, so nothing computed by the service is visible to the
        ''' caller through this method.
        ''' </summary>
        Public Sub GetAMLTransactionMonitoring(ByVal vDate As Date, ByVal vTotalNoOfRecord As Integer) Implements ITransactionService.GetAMLTransactionMonitoring
            Channel.GetAMLTransactionMonitoring(vDate, vTotalNoOfRecord)
        End Sub

        ''' <summary>
        ''' The result is typed as DsProGenBo.BoAAAPositionTrnDataTable, the same table type
        ''' returned by several other methods here, so callers can share code that reads it.
        ''' </summary>
        Public Function GetBoAAAPositionTrn_SBL_Outstanding(ByVal GetBoBizDate As Date, ByVal SecCode As String, ByVal FundCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetBoAAAPositionTrn_SBL_Outstanding
            Return Channel.GetBoAAAPositionTrn_SBL_Outstanding(GetBoBizDate, SecCode, FundCode)
        End Function

        ''' <summary>
        ''' ObjectValue is forwarded as a String with no interpretation here.
        ''' </summary>
        Public Function GetBoAAAPositionTrnByTradeDateCP_EQTSBL(ByVal DtTradedate As Date, ByVal ObjectValue As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetBoAAAPositionTrnByTradeDateCP_EQTSBL
            Return Channel.GetBoAAAPositionTrnByTradeDateCP_EQTSBL(DtTradedate, ObjectValue)
        End Function

        ''' <summary>
        ''' Returns the channel's String result directly; a Nothing result, if the service sends
        ''' one, reaches the caller unchanged.
        ''' </summary>
        Public Function GetCLAByParcelID(ByVal ParcelID As String) As String Implements ITransactionService.GetCLAByParcelID
            Return Channel.GetCLAByParcelID(ParcelID)
        End Function

        ''' <summary>
        ''' Six arguments in order, with the one named arg2 at position 2 between FundCode and
        ''' PrincipalCode; Level is the only Integer.
        ''' </summary>
        Public Function GetClientViewListing(ByVal HistoryDt As Date, ByVal FundCode As String, ByVal arg2 As String, ByVal PrincipalCode As String, ByVal ProductType As String, ByVal Level As Integer) As DsProGenBo.sp_ClientViewListingDataTable Implements ITransactionService.GetClientViewListing
            Return Channel.GetClientViewListing(HistoryDt, FundCode, arg2, PrincipalCode, ProductType, Level)
        End Function

        ''' <summary>
        ''' All four filters are Strings and are passed through in the order FundCode, AgentCode,
        ''' StockCode, ProductCode.
        ''' </summary>
        Public Function GetClientViewTrans(ByVal FundCode As String, ByVal AgentCode As String, ByVal StockCode As String, ByVal ProductCode As String) As DsProGenBo.sp_ClientViewTransDataTable Implements ITransactionService.GetClientViewTrans
            Return Channel.GetClientViewTrans(FundCode, AgentCode, StockCode, ProductCode)
        End Function

        ''' <summary>
        ''' GetCurCorp is a Boolean switch sent alongside the date and two codes; no branching on it
        ''' happens in this class.
        ''' </summary>
        Public Function GetCurEqtCorpList(ByVal GetCurCorp As Boolean, ByVal ExDate_CurCorpGrid As Date, ByVal Stock As String, ByVal EntStockCode As String) As DsProGenBo.pBoAAAPositionMstHstSelectCurCorpDataTable Implements ITransactionService.GetCurEqtCorpList
            Return Channel.GetCurEqtCorpList(GetCurCorp, ExDate_CurCorpGrid, Stock, EntStockCode)
        End Function

        ''' <summary>
        ''' Top is declared as String, not Integer, so a caller limiting rows passes text such as
        ''' "10".
        ''' </summary>
        Public Function GetEvtDeclareIDLookUp(ByVal EvtDecID As String, ByVal Top As String) As DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable Implements ITransactionService.GetEvtDeclareIDLookUp
            Return Channel.GetEvtDeclareIDLookUp(EvtDecID, Top)
        End Function

        ''' <summary>
        ''' Single-key lookup forwarded unchanged; the typed result comes from DsProEqtBo.
        ''' </summary>
        Public Function GetEvtDeclareTrnByID(ByVal EvtDeclareID As String) As DsProEqtBo.BoEqtEvtDeclareTrnDataTable Implements ITransactionService.GetEvtDeclareTrnByID
            Return Channel.GetEvtDeclareTrnByID(EvtDeclareID)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable keyed by an ExDate and an Integer Cycle, the same pair
        ''' GenerateCorpEvt takes among its arguments.
        ''' </summary>
        Public Function GetEvtDeclareTrnListNStatus(ByVal ExDate As Date, ByVal Cycle As Integer) As DataTable Implements ITransactionService.GetEvtDeclareTrnListNStatus
            Return Channel.GetEvtDeclareTrnListNStatus(ExDate, Cycle)
        End Function

        ''' <summary>
        ''' Takes no arguments, so every filter applied to the rows is decided by the service.
        ''' </summary>
        Public Function GetFoAAATransactionTrn_Error() As DsProGenFo.FoAAATransactionTrnDataTable Implements ITransactionService.GetFoAAATransactionTrn_Error
            Return Channel.GetFoAAATransactionTrn_Error()
        End Function

        ''' <summary>
        ''' Returns a Double rather than an integer type, so a caller storing it as Integer must
        ''' convert it explicitly.
        ''' </summary>
        Public Function GetFoAAATransactionTrn_ErrorCount() As Double Implements ITransactionService.GetFoAAATransactionTrn_ErrorCount
            Return Channel.GetFoAAATransactionTrn_ErrorCount()
        End Function

        ''' <summary>
        ''' Parameterless call returning the typed FoAAATransactionTrnDataTable, the type that
        ''' UpdateFoAAATransactionTrn and ValidateXenosImportData accept.
        ''' </summary>
        Public Function GetFoAAATransactionTrnByUploadFlagEXC() As DsProGenFo.FoAAATransactionTrnDataTable Implements ITransactionService.GetFoAAATransactionTrnByUploadFlagEXC
            Return Channel.GetFoAAATransactionTrnByUploadFlagEXC()
        End Function

        ''' <summary>
        ''' Both codes are forwarded as given, in ProductType then PrincipalCode order.
        ''' </summary>
        Public Function GetLstTrnByProductTypeNPrincipal(ByVal ProductType As String, ByVal PrincipalCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetLstTrnByProductTypeNPrincipal
            Return Channel.GetLstTrnByProductTypeNPrincipal(ProductType, PrincipalCode)
        End Function

        ''' <summary>
        ''' One security code in, one typed BoAAAPositionMstHstDataTable out, both passed straight
        ''' through.
        ''' </summary>
        Public Function GetMstSBLByStock(ByVal SecCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements ITransactionService.GetMstSBLByStock
            Return Channel.GetMstSBLByStock(SecCode)
        End Function

        ''' <summary>
        ''' TrnCode comes before the date range and PFCode and StockCode after it; the untyped
        ''' DataTable result is returned as is.
        ''' </summary>
        Public Function GetPosTrnForEditingScreen(ByVal TrnCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PFCode As String, ByVal StockCode As String) As DataTable Implements ITransactionService.GetPosTrnForEditingScreen
            Return Channel.GetPosTrnForEditingScreen(TrnCode, StartDate, EndDate, PFCode, StockCode)
        End Function

        ''' <summary>
        ''' Mode is an Integer forwarded with no range check here, so any validation of it is left
        ''' to the far side.
        ''' </summary>
        Public Function GetSBLBillingDrillDown(ByVal MonthEndDate As Date, ByVal CPCode As String, ByVal StockCode As String, ByVal Mode As Integer) As dsProLenBo.pSBLBillingDrillDownDataTable Implements ITransactionService.GetSBLBillingDrillDown
            Return Channel.GetSBLBillingDrillDown(MonthEndDate, CPCode, StockCode, Mode)
        End Function

        ''' <summary>
        ''' Argument order is CPCode then AccDate, the reverse of GetSBLGeneratedTran, which takes
        ''' AccDate first.
        ''' </summary>
        Public Function GetSBLBillingTran(ByVal CPCode As String, ByVal AccDate As Date) As dsProLenBo.SBLBillingAmountTrnDataTable Implements ITransactionService.GetSBLBillingTran
            Return Channel.GetSBLBillingTran(CPCode, AccDate)
        End Function

        ''' <summary>
        ''' AccDate comes first, then StockCode and CPCode; the typed result comes from dsProLenBo.
        ''' </summary>
        Public Function GetSBLGeneratedTran(ByVal AccDate As Date, ByVal StockCode As String, ByVal CPCode As String) As dsProLenBo.v_BoAAAPositionTrnXtraDataTable Implements ITransactionService.GetSBLGeneratedTran
            Return Channel.GetSBLGeneratedTran(AccDate, StockCode, CPCode)
        End Function

        ''' <summary>
        ''' DtDate, FundCode and SecCode are forwarded in that order with no defaults applied.
        ''' </summary>
        Public Function GetSBLHoldingView(ByVal DtDate As Date, ByVal FundCode As String, ByVal SecCode As String) As dsProLenBo.sp_SBLHoldingViewDataTable Implements ITransactionService.GetSBLHoldingView
            Return Channel.GetSBLHoldingView(DtDate, FundCode, SecCode)
        End Function

        ''' <summary>
        ''' The Decimal comes back from the channel unchanged, so its scale is whatever the service
        ''' sends.
        ''' </summary>
        Public Function GetSBLTotalMaturedUnitByMasterID(ByVal MasterID As String) As Decimal Implements ITransactionService.GetSBLTotalMaturedUnitByMasterID
            Return Channel.GetSBLTotalMaturedUnitByMasterID(MasterID)
        End Function

        ''' <summary>
        ''' Same pattern as GetSBLTotalMaturedUnitByMasterID: a Decimal total returned directly from
        ''' the channel.
        ''' </summary>
        Public Function GetTotalSBLUnitByFundByStock(ByVal FundCode As String, ByVal StockCode As String) As Decimal Implements ITransactionService.GetTotalSBLUnitByFundByStock
            Return Channel.GetTotalSBLUnitByFundByStock(FundCode, StockCode)
        End Function

        ''' <summary>
        ''' Returns the typed DsProRskMo table, the same type that SaveFoTradingLossTrn and
        ''' UpdateFoTradingLossTrn take.
        ''' </summary>
        Public Function GetTradingLostByID(ByVal TrdLossID As String) As DsProRskMo.FoAAATradingLostTrnDataTable Implements ITransactionService.GetTradingLostByID
            Return Channel.GetTradingLostByID(TrdLossID)
        End Function

        ''' <summary>
        ''' qEventTrxID is the same identifier that EqtDeal receives as its third argument.
        ''' </summary>
        Public Function GetTranByEventID(ByVal qEventTrxID As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetTranByEventID
            Return Channel.GetTranByEventID(qEventTrxID)
        End Function

        ''' <summary>
        ''' The five filters are passed in the order the method name lists them, with TrnCode last.
        ''' </summary>
        Public Function GetTransactionDataByFund_Stock_CP_TradeDate_TrnCode(ByVal FundCode As String, ByVal StockCode As String, ByVal CpCode As String, ByVal TradeDate As Date, ByVal TrnCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetTransactionDataByFund_Stock_CP_TradeDate_TrnCode
            Return Channel.GetTransactionDataByFund_Stock_CP_TradeDate_TrnCode(FundCode, StockCode, CpCode, TradeDate, TrnCode)
        End Function

        ''' <summary>
        ''' Two Date parameters of the same type sit side by side, PurchaseDate before TradeDate, so
        ''' swapping them at a call site would compile without error.
        ''' </summary>
        Public Function GetTransactionDataByPurchaseDate_ContraTrade(ByVal FundCode As String, ByVal StockCode As String, ByVal CpCode As String, ByVal PurchaseDate As Date, ByVal TradeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetTransactionDataByPurchaseDate_ContraTrade
            Return Channel.GetTransactionDataByPurchaseDate_ContraTrade(FundCode, StockCode, CpCode, PurchaseDate, TradeDate)
        End Function

        ''' <summary>
        ''' Ten unnamed arguments plus Query go through in order; arg5 and arg9 are Integers and the
        ''' rest are Strings, so type checks catch only some misplacements.
        ''' </summary>
        Public Function GetTransactionView(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal arg5 As Integer, ByVal arg6 As String, ByVal arg7 As String, ByVal arg8 As String, ByVal arg9 As Integer, ByVal Query As String) As DataTable Implements ITransactionService.GetTransactionView
            Return Channel.GetTransactionView(arg0, arg1, arg2, arg3, arg4, arg5, arg6, arg7, arg8, arg9, Query)
        End Function

        ''' <summary>
        ''' Parameterless fetch of the typed BoEqtEvtDecTmpDataTable.
        ''' </summary>
        Public Function GetUnDeclareCorpEvt() As DsProEqtBo.BoEqtEvtDecTmpDataTable Implements ITransactionService.GetUnDeclareCorpEvt
            Return Channel.GetUnDeclareCorpEvt()
        End Function

        ''' <summary>
        ''' Single SettleDate filter, returned as the typed
        ''' pv_BoAAAPositionTrnSelectUnSettleTrnDataTable.
        ''' </summary>
        Public Function GetUnsettleSBLTrn(ByVal SettleDate As Date) As DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable Implements ITransactionService.GetUnsettleSBLTrn
            Return Channel.GetUnsettleSBLTrn(SettleDate)
        End Function

        ''' <summary>
        ''' Returns a Double count with no arguments, matching the shape of
        ''' GetFoAAATransactionTrn_ErrorCount.
        ''' </summary>
        Public Function GetXenosSchedulerExceptionCount() As Double Implements ITransactionService.GetXenosSchedulerExceptionCount
            Return Channel.GetXenosSchedulerExceptionCount()
        End Function

        ''' <summary>
        ''' The DataTable goes first, followed by four stock codes, two dates, BuySell and eight
        ''' pool amounts as Doubles. The Boolean result is the channel's own, not computed here.
        ''' </summary>
        Public Function ImportFromProgramInvestorTranUploadFile(ByVal dataTable As DataTable, ByVal StockCodeMarket As String, ByVal StockCodeUT As String, ByVal StockCodePM As String, ByVal StockCodePI As String, ByVal TradeDate As Date, ByVal SettleDatePI As Date, ByVal BuySell As String, ByVal PoolPrice As Double, ByVal PoolUnit As Double, ByVal PoolNP As Double, ByVal PoolSD As Double, ByVal PoolCF As Double, ByVal PoolBF As Double, ByVal PoolST As Double, ByVal PoolGP As Double, ByVal FundCodePool As String, ByVal Broker As String) As Boolean Implements ITransactionService.ImportFromProgramInvestorTranUploadFile
            Return Channel.ImportFromProgramInvestorTranUploadFile(dataTable, StockCodeMarket, StockCodeUT, StockCodePM, StockCodePI, TradeDate, SettleDatePI, BuySell, PoolPrice, PoolUnit, PoolNP, PoolSD, PoolCF, PoolBF, PoolST, PoolGP, FundCodePool, Broker)
        End Function

        ''' <summary>
        ''' Twenty-one positional arguments, most of them Doubles, then Remarks, a Boolean named
        ''' AccDate and two Dates. The signature matches IncomeAdjUpdateTran exactly, so a call
        ''' meant for one compiles against the other.
        ''' </summary>
        Public Function IncomeAdjSplitTran(ByVal TrnID As String, ByVal l_dSCGrossProceed As Double, ByVal l_dSCNetProceed As Double, ByVal l_dSCTaxGrossProceed As Double, ByVal l_dSCTaxExempGrossProceed As Double, ByVal l_dSCOtherCharges As Double, ByVal l_dSCTaxAmount As Double, ByVal l_dSCIncPur As Double, ByVal l_dFCNetProceed As Double, ByVal l_dFCTaxGrossProceed As Double, ByVal l_dFCTaxExempGrossProceed As Double, ByVal l_dFCOtherCharges As Double, ByVal l_dFCTaxAmount As Double, ByVal l_dFCIncPur As Double, ByVal l_dCummFV As Double, ByVal l_dTBuyCapital As Double, ByVal l_dBCummCost As Double, ByVal Remarks As String, ByVal AccDate As Boolean, ByVal l_dtCycleDate As Date, ByVal RevDate As Date) As String Implements ITransactionService.IncomeAdjSplitTran
            Return Channel.IncomeAdjSplitTran(TrnID, l_dSCGrossProceed, l_dSCNetProceed, l_dSCTaxGrossProceed, l_dSCTaxExempGrossProceed, l_dSCOtherCharges, l_dSCTaxAmount, l_dSCIncPur, l_dFCNetProceed, l_dFCTaxGrossProceed, l_dFCTaxExempGrossProceed, l_dFCOtherCharges, l_dFCTaxAmount, l_dFCIncPur, l_dCummFV, l_dTBuyCapital, l_dBCummCost, Remarks, AccDate, l_dtCycleDate, RevDate)
        End Function

        ''' <summary>
        ''' Same parameter list as IncomeAdjSplitTran; only the operation invoked on the channel
        ''' differs, and the String result is returned as received.
        ''' </summary>
        Public Function IncomeAdjUpdateTran(ByVal TrnID As String, ByVal l_dSCGrossProceed As Double, ByVal l_dSCNetProceed As Double, ByVal l_dSCTaxGrossProceed As Double, ByVal l_dSCTaxExempGrossProceed As Double, ByVal l_dSCOtherCharges As Double, ByVal l_dSCTaxAmount As Double, ByVal l_dSCIncPur As Double, ByVal l_dFCNetProceed As Double, ByVal l_dFCTaxGrossProceed As Double, ByVal l_dFCTaxExempGrossProceed As Double, ByVal l_dFCOtherCharges As Double, ByVal l_dFCTaxAmount As Double, ByVal l_dFCIncPur As Double, ByVal l_dCummFV As Double, ByVal l_dTBuyCapital As Double, ByVal l_dBCummCost As Double, ByVal Remarks As String, ByVal AccDate As Boolean, ByVal l_dtCycleDate As Date, ByVal RevDate As Date) As String Implements ITransactionService.IncomeAdjUpdateTran
            Return Channel.IncomeAdjUpdateTran(TrnID, l_dSCGrossProceed, l_dSCNetProceed, l_dSCTaxGrossProceed, l_dSCTaxExempGrossProceed, l_dSCOtherCharges, l_dSCTaxAmount, l_dSCIncPur, l_dFCNetProceed, l_dFCTaxGrossProceed, l_dFCTaxExempGrossProceed, l_dFCOtherCharges, l_dFCTaxAmount, l_dFCIncPur, l_dCummFV, l_dTBuyCapital, l_dBCummCost, Remarks, AccDate, l_dtCycleDate, RevDate)
        End Function

        ''' <summary>
        ''' ErrMsg is ByRef at position 15, between Tenant and TradeDate2. ExchangeRate, Commission,
        ''' OtherExpenses and StampDuty are Strings, unlike the Double amounts earlier in the list.
        ''' Callers may omit Taxes, in which case the declared default is forwarded like any other
        ''' value.
        ''' </summary>
        Public Function PropDeal(ByVal FundCode As String, ByVal StockCode As String, ByVal ParcelCode As String, ByVal TranType As String, ByVal TradeDate As Date, ByVal arg5 As Boolean, ByVal RentPerSF As Double, ByVal GrossRent As Double, ByVal StartDate As Date, ByVal RentPeriod As Integer, ByVal RentFreePeriod As Integer, ByVal RentDeposit As Double, ByVal RentDepositType As String, ByVal OtherDeposit As Double, ByVal Tenant As String, ByRef ErrMsg As String, ByVal TradeDate2 As Date, ByVal CP As String, ByVal ExchangeRate As String, ByVal Commission As String, ByVal OtherExpenses As String, ByVal StampDuty As String, ByVal SettleDate As Date, ByVal textValue As String, ByVal Remark As String, Optional ByVal Taxes As String = "") As Boolean Implements ITransactionService.PropDeal
            Return Channel.PropDeal(FundCode, StockCode, ParcelCode, TranType, TradeDate, arg5, RentPerSF, GrossRent, StartDate, RentPeriod, RentFreePeriod, RentDeposit, RentDepositType, OtherDeposit, Tenant, ErrMsg, TradeDate2, CP, ExchangeRate, Commission, OtherExpenses, StampDuty, SettleDate, textValue, Remark, Taxes)
        End Function

        ''' <summary>
        ''' Takes no input and returns nothing, so its only observable outcome here is success or an
        ''' exception.
        ''' </summary>
        Public Sub RollSBLMaturityInterest() Implements ITransactionService.RollSBLMaturityInterest
            Channel.RollSBLMaturityInterest()
        End Sub

        ''' <summary>
        ''' Hands the whole typed table to the channel in one call; no row filtering happens in this
        ''' class.
        ''' </summary>
        Public Sub SaveFoTradingLossTrn(ByVal SaveValue As DsProRskMo.FoAAATradingLostTrnDataTable) Implements ITransactionService.SaveFoTradingLossTrn
            Channel.SaveFoTradingLossTrn(SaveValue)
        End Sub

        ''' <summary>
        ''' Forwards the table along with three Dates and four Strings; the parameter name CoprEvt
        ''' is kept as declared.
        ''' </summary>
        Public Sub SaveToTmpCorpEvtTable(ByVal CoprEvt As DataTable, ByVal EvtID As String, ByVal Stock As String, ByVal TranCode As String, ByVal ExDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal RegistrationMoney As String) Implements ITransactionService.SaveToTmpCorpEvtTable
            Channel.SaveToTmpCorpEvtTable(CoprEvt, EvtID, Stock, TranCode, ExDate, AccDate, SettleDate, RegistrationMoney)
        End Sub

        ''' <summary>
        ''' LendingFeeRate and arg9 are Strings while UnitFaceValue is the only Double; SettleDate
        ''' is last, after MaturityDate.
        ''' </summary>
        Public Function SBLDeal(ByVal arg0 As String, ByVal FundCode As String, ByVal StockCode As String, ByVal TranType As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal UnitFaceValue As Double, ByVal CP As String, ByVal LendingFeeRate As String, ByVal arg9 As String, ByVal SettleDate As Date) As Boolean Implements ITransactionService.SBLDeal
            Return Channel.SBLDeal(arg0, FundCode, StockCode, TranType, TradeDate, MaturityDate, UnitFaceValue, CP, LendingFeeRate, arg9, SettleDate)
        End Function

        ''' <summary>
        ''' Returns an Integer and also writes MsgError through its final ByRef parameter, so
        ''' callers can read both after one call.
        ''' </summary>
        Public Function TransferGridViewTable(ByVal Grid As DataTable, ByVal TranCode As String, ByVal Stock As String, ByVal ExDate As Date, ByVal SettleDate As Date, ByVal DeyDivRate As Double, ByVal MemoEditRemarks As String, ByVal U_ID As String, ByVal AccDate As Date, ByVal EntStockCode As String, ByVal EntStockName As String, ByVal EntStockDesc As String, ByVal ExePrice As Double, ByVal MaturityDate As Date, ByVal HoldBasisIndex As Integer, ByVal ReinvestPrice As Double, ByVal ReinvestmentDate As Date, ByVal Curr As String, ByVal EvtID As String, ByVal ByGrossProceed As Integer, ByRef MsgError As String) As Integer Implements ITransactionService.TransferGridViewTable
            Return Channel.TransferGridViewTable(Grid, TranCode, Stock, ExDate, SettleDate, DeyDivRate, MemoEditRemarks, U_ID, AccDate, EntStockCode, EntStockName, EntStockDesc, ExePrice, MaturityDate, HoldBasisIndex, ReinvestPrice, ReinvestmentDate, Curr, EvtID, ByGrossProceed, MsgError)
        End Function

        ''' <summary>
        ''' Sends the whole typed table in one call, with no change tracking or row selection done
        ''' locally.
        ''' </summary>
        Public Sub UpdateBoAAAPositionTrn(ByVal DTUpd As DsProGenBo.BoAAAPositionTrnDataTable) Implements ITransactionService.UpdateBoAAAPositionTrn
            Channel.UpdateBoAAAPositionTrn(DTUpd)
        End Sub

        ''' <summary>
        ''' NewValue is a Boolean forwarded with the table; the String result is returned unchanged.
        ''' </summary>
        Public Function UpdateEqtCorpEvt(ByVal dsTrn As DsProEqtBo.BoEqtEvtDeclareTrnDataTable, ByVal NewValue As Boolean) As String Implements ITransactionService.UpdateEqtCorpEvt
            Return Channel.UpdateEqtCorpEvt(dsTrn, NewValue)
        End Function

        ''' <summary>
        ''' This method has 57 positional parameters with no ByRef among them. Each argN sits at
        ''' zero-based position N (arg8 is ninth, arg55 is fifty-sixth), which helps when matching
        ''' call sites. Inside the method the Date parameter named Now hides the VB Now function,
        ''' and DateValue hides the DateValue function.
        ''' </summary>
        Public Sub UpdateEqtTransaction(ByVal Empty As String, ByVal qTrnCode As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date, ByVal calcExchgRate As Double, ByVal UnitFaceValue As Double, ByVal calcRealisedGnL As Double, ByVal arg8 As String, ByVal arg9 As Integer, ByVal arg10 As Integer, ByVal arg11 As Integer, ByVal arg12 As Integer, ByVal arg13 As Integer, ByVal Empty2 As String, ByVal arg15 As Integer, ByVal AccDate As Date, ByVal Empty3 As String, ByVal calcPriceCurr As Integer, ByVal MemoEditRemarks As String, ByVal Now As Date, ByVal U_ID As String, ByVal arg22 As Boolean, ByVal AccDate2 As Date, ByVal arg24 As Integer, ByVal arg25 As String, ByVal arg26 As String, ByVal arg27 As String, ByVal arg28 As Integer, ByVal Gain As Double, ByVal TaxFreeIncome2 As Double, ByVal Expenses As Double, ByVal arg32 As String, ByVal DateValue As Date, ByVal arg34 As Integer, ByVal arg35 As Integer, ByVal lngHoldBasis As Integer, ByVal arg37 As Boolean, ByVal arg38 As Integer, ByVal arg39 As Integer, ByVal arg40 As Integer, ByVal arg41 As Integer, ByVal arg42 As Integer, ByVal arg43 As Integer, ByVal arg44 As Integer, ByVal arg45 As Integer, ByVal arg46 As Integer, ByVal DateValue2 As Date, ByVal rePortfolioCurrency As String, ByVal arg49 As Integer, ByVal Stock As String, ByVal qMasterID As String, ByVal arg52 As Boolean, ByVal arg53 As String, ByVal arg54 As Integer, ByVal arg55 As String, ByVal BankAccNo As String) Implements ITransactionService.UpdateEqtTransaction
            Channel.UpdateEqtTransaction(Empty, qTrnCode, qFundCode, qStockCode, ImpairDate, calcExchgRate, UnitFaceValue, calcRealisedGnL, arg8, arg9, arg10, arg11, arg12, arg13, Empty2, arg15, AccDate, Empty3, calcPriceCurr, MemoEditRemarks, Now, U_ID, arg22, AccDate2, arg24, arg25, arg26, arg27, arg28, Gain, TaxFreeIncome2, Expenses, arg32, DateValue, arg34, arg35, lngHoldBasis, arg37, arg38, arg39, arg40, arg41, arg42, arg43, arg44, arg45, arg46, DateValue2, rePortfolioCurrency, arg49, Stock, qMasterID, arg52, arg53, arg54, arg55, BankAccNo)
        End Sub

        ''' <summary>
        ''' Same typed table as GetFoAAATransactionTrn_Error returns, so a fetched table can be
        ''' edited and passed back here.
        ''' </summary>
        Public Sub UpdateFoAAATransactionTrn(ByVal DT As DsProGenFo.FoAAATransactionTrnDataTable) Implements ITransactionService.UpdateFoAAATransactionTrn
            Channel.UpdateFoAAATransactionTrn(DT)
        End Sub

        ''' <summary>
        ''' Takes the same table type as SaveFoTradingLossTrn; which rows are inserted and which are
        ''' updated is decided by the service.
        ''' </summary>
        Public Sub UpdateFoTradingLossTrn(ByVal FoTradingLoss As DsProRskMo.FoAAATradingLostTrnDataTable) Implements ITransactionService.UpdateFoTradingLossTrn
            Channel.UpdateFoTradingLossTrn(FoTradingLoss)
        End Sub

        ''' <summary>
        ''' BillingStatus is an Integer forwarded without a range check, with stock, counterparty,
        ''' AccDate and qMasterID after it.
        ''' </summary>
        Public Sub UpdateSBLBillingStatus(ByVal BillingStatus As Integer, ByVal qStockCode As String, ByVal qCPCode As String, ByVal AccDate As Date, ByVal qMasterID As String) Implements ITransactionService.UpdateSBLBillingStatus
            Channel.UpdateSBLBillingStatus(BillingStatus, qStockCode, qCPCode, AccDate, qMasterID)
        End Sub

        ''' <summary>
        ''' Forwards the typed aaServiceViewDataTable in one call.
        ''' </summary>
        Public Sub UpdateServiceView(ByVal ServiceViewDt As DsProGenBo.aaServiceViewDataTable) Implements ITransactionService.UpdateServiceView
            Channel.UpdateServiceView(ServiceViewDt)
        End Sub

        ''' <summary>
        ''' DECLAREID comes first, then Currency; both are Strings, so swapping them compiles
        ''' silently.
        ''' </summary>
        Public Sub UpdateSettleCurrByEvtID(ByVal DECLAREID As String, ByVal Currency As String) Implements ITransactionService.UpdateSettleCurrByEvtID
            Channel.UpdateSettleCurrByEvtID(DECLAREID, Currency)
        End Sub

        ''' <summary>
        ''' Single event identifier forwarded as is; this method does not report the resulting
        ''' status.
        ''' </summary>
        Public Sub UpdateStatusByEvtID(ByVal EvtID As String) Implements ITransactionService.UpdateStatusByEvtID
            Channel.UpdateStatusByEvtID(EvtID)
        End Sub

        ''' <summary>
        ''' Returns a Boolean and writes ErrMsg through the ByRef third parameter; callers should
        ''' read ErrMsg after the call rather than relying on the Boolean alone.
        ''' </summary>
        Public Function UpdateTransactionBatchID(ByVal DTTrn As DataTable, ByVal BatchID As String, ByRef ErrMsg As String) As Boolean Implements ITransactionService.UpdateTransactionBatchID
            Return Channel.UpdateTransactionBatchID(DTTrn, BatchID, ErrMsg)
        End Function

        ''' <summary>
        ''' arg1 is a Boolean passed beside the typed table; no validation runs in this class, as
        ''' the call goes straight to the channel.
        ''' </summary>
        Public Sub ValidateXenosImportData(ByVal DT As DsProGenFo.FoAAATransactionTrnDataTable, ByVal arg1 As Boolean) Implements ITransactionService.ValidateXenosImportData
            Channel.ValidateXenosImportData(DT, arg1)
        End Sub

        ''' <summary>
        ''' Returns the dsSDFGeneral audit-log table; GetXenosSchedulerExceptionCount is the
        ''' count-only counterpart.
        ''' </summary>
        Public Function GetXenosSchedulerException() As dsSDFGeneral.aaAAAAuditLogDataTable Implements ITransactionService.GetXenosSchedulerException
            Return Channel.GetXenosSchedulerException()
        End Function

        ''' <summary>
        ''' Unlike GetFoAAATransactionTrnByUploadFlagEXC, this returns an untyped DataTable, so
        ''' callers reach its columns by name.
        ''' </summary>
        Public Function GetFoAAATransactionTrnByUploadFlagEXCBondUpload() As DataTable Implements ITransactionService.GetFoAAATransactionTrnByUploadFlagEXCBondUpload
            Return Channel.GetFoAAATransactionTrnByUploadFlagEXCBondUpload()
        End Function

    End Class

End Namespace
