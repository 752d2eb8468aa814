' Stand-in for the ProcessingService client of the RS_ProcessingService service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_ProcessingService

    Partial Public Class ProcessingServiceClient
        Inherits ClientBase(Of IProcessingService)
        Implements IProcessingService

        ''' <summary>
        ''' Hands the binding and endpoint address straight to ClientBase, which builds its channel
        ''' factory from them. The Channel property used by the methods below comes from that
        ''' factory, so the binding's settings, such as timeouts and message size limits, apply to
        ''' those calls. ClientBase opens the client on first use if the caller has not opened it.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Forwards the four arguments unchanged and in declared order to the channel. Nothing is
        ''' returned and nothing is caught here, so a failed call reaches the caller only as an
        ''' exception thrown by the channel.
        ''' </summary>
        Public Sub AdhocPriceUpload(ByVal p0 As Integer, ByVal p1 As String, ByVal p2 As String, ByVal Startdate As Date) Implements IProcessingService.AdhocPriceUpload
            Channel.AdhocPriceUpload(p0, p1, p2, Startdate)
        End Sub

        ''' <summary>
        ''' Both arguments are plain strings passed by position. Swapping them at a call site still
        ''' compiles, and the channel receives exactly what the caller supplied.
        ''' </summary>
        Public Sub AdhocUploadIndex(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.AdhocUploadIndex
            Channel.AdhocUploadIndex(p0, p1)
        End Sub

        ''' <summary>
        ''' msgWarning is ByRef. Implements requires the interface method to declare it the same
        ''' way, so after the channel call returns, the caller's variable holds whatever the channel
        ''' wrote back. EndOfMonth and CurEndOfMonth are adjacent Date parameters, and only their
        ''' order tells them apart.
        ''' </summary>
        Public Sub AgencyMonthEndExecution(ByVal qScriptID As String, ByVal Sequence As String, ByVal EndOfMonth As Date, ByVal CurEndOfMonth As Date, ByRef msgWarning As String) Implements IProcessingService.AgencyMonthEndExecution
            Channel.AgencyMonthEndExecution(qScriptID, Sequence, EndOfMonth, CurEndOfMonth, msgWarning)
        End Sub

        ''' <summary>
        ''' Err is the fourth of ten parameters and the only ByRef one, placed between inputs. The
        ''' four Boolean flags after it are matched purely by position. For example, a call ending
        ''' (…, err, True, False, False, True, …) sets AgentAcc and AgentPmt and clears AgentOvr and
        ''' AgentTrailer.
        ''' </summary>
        Public Sub AgencyMonthEndRecalc(ByVal StartDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByRef Err As String, ByVal AgentAcc As Boolean, ByVal AgentOvr As Boolean, ByVal AgentTrailer As Boolean, ByVal AgentPmt As Boolean, ByVal UTFStockCode As String, ByVal CommAssetClass As String) Implements IProcessingService.AgencyMonthEndRecalc
            Channel.AgencyMonthEndRecalc(StartDate, FundCode, AgentCode, Err, AgentAcc, AgentOvr, AgentTrailer, AgentPmt, UTFStockCode, CommAssetClass)
        End Sub

        ''' <summary>
        ''' StartDate and EndDate go through exactly as given. Nothing here checks that the start
        ''' comes before the end. The only result the caller sees is Err, written back through
        ''' ByRef, or an exception.
        ''' </summary>
        Public Sub AgencyRecalcAgentBaseComm(ByVal StartDate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByRef Err As String) Implements IProcessingService.AgencyRecalcAgentBaseComm
            Channel.AgencyRecalcAgentBaseComm(StartDate, EndDate, FundCode, AgentCode, Err)
        End Sub

        ''' <summary>
        ''' Two Integer parameters and then two Date parameters sit side by side, so call-site order
        ''' alone keeps each pair apart. There is no return value and no ByRef output; the caller
        ''' learns of success only because no exception is thrown.
        ''' </summary>
        Public Sub BidRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal Startdate2 As Date, ByVal FundCode As String, ByVal p5 As String) Implements IProcessingService.BidRevaluation
            Channel.BidRevaluation(StockCycle, p1, Startdate, Startdate2, FundCode, p5)
        End Sub

        ''' <summary>
        ''' Twenty-nine arguments are relayed in declared order. TranYTM, WSYTM and WSProfit are
        ''' strings, while the prices and values around them are Double. TradeDate, ValueDate,
        ''' RevDate and MaturityDate are all Date, so a misordered call can still compile. When the
        ''' contract changes, keep this parameter list and the argument list on the next line in
        ''' step.
        ''' </summary>
        Public Sub BndBackDatedTran(ByVal qFundCode As String, ByVal qStockCode As String, ByVal MasterBuyID As String, ByVal CostSC As Double, ByVal SCNetProceed As Double, ByVal UnitFaceValue As Double, ByVal psUnitFaceVal As Double, ByVal qTrnCode As String, ByVal TradeDate As Date, ByVal ValueDate As Date, ByVal RevDate As Date, ByVal TranYTM As String, ByVal qCPCode As String, ByVal TranPrice As Double, ByVal CrossTrade As String, ByVal qTranMethod As String, ByVal Remarks As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRateSF As Double, ByVal ParcelID As String, ByVal WSPrice As Double, ByVal WSYTM As String, ByVal WSProfit As String, ByVal WSSettledValue As Double, ByVal VAT As String, ByVal p26 As String, ByVal MaturityDate As Date, ByVal qInvType As String) Implements IProcessingService.BndBackDatedTran
            Channel.BndBackDatedTran(qFundCode, qStockCode, MasterBuyID, CostSC, SCNetProceed, UnitFaceValue, psUnitFaceVal, qTrnCode, TradeDate, ValueDate, RevDate, TranYTM, qCPCode, TranPrice, CrossTrade, qTranMethod, Remarks, LCD, NCD, ExchgRateSF, ParcelID, WSPrice, WSYTM, WSProfit, WSSettledValue, VAT, p26, MaturityDate, qInvType)
        End Sub

        ''' <summary>
        ''' Thirty-two arguments are forwarded in order. Besides being longer than BndBackDatedTran,
        ''' this method types Yield and WSYield as Double, where that method takes yield strings.
        ''' Values therefore need converting before they can be passed from one call to the other.
        ''' p30 is the only Boolean and sits just before the last argument.
        ''' </summary>
        Public Sub BndBackDatedTranwithUpdateStatus(ByVal qFundCode As String, ByVal qStockCode As String, ByVal BndBuyTrnID As String, ByVal Cost As Double, ByVal Proceed As Double, ByVal FaceValue As Double, ByVal AccInt As Double, ByVal qTrnCode As String, ByVal TradeDate As Date, ByVal ValueDate As Date, ByVal AccDate As Date, ByVal Yield As Double, ByVal qCPCode As String, ByVal Price As Double, ByVal CrossTrade As String, ByVal qTranMethod As String, ByVal MmEditRemark As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRateSF As Double, ByVal ParID As String, ByVal WSPrice As Double, ByVal WSYield As Double, ByVal WSProfit As String, ByVal WSSettledValue As Double, ByVal OtherFees As Double, ByVal qInstructionID As String, ByVal MaturityDate As Date, ByVal qInvType As String, ByVal qBndTrnID As String, ByVal p30 As Boolean, ByVal AutoIncomeWithdrawal As String) Implements IProcessingService.BndBackDatedTranwithUpdateStatus
            Channel.BndBackDatedTranwithUpdateStatus(qFundCode, qStockCode, BndBuyTrnID, Cost, Proceed, FaceValue, AccInt, qTrnCode, TradeDate, ValueDate, AccDate, Yield, qCPCode, Price, CrossTrade, qTranMethod, MmEditRemark, LCD, NCD, ExchgRateSF, ParID, WSPrice, WSYield, WSProfit, WSSettledValue, OtherFees, qInstructionID, MaturityDate, qInvType, qBndTrnID, p30, AutoIncomeWithdrawal)
        End Sub

        ''' <summary>
        ''' The table travels with the call, and the scalar settings are passed alongside it.
        ''' MaturityDate is a String here, although most bond calls in this class take a Date, so
        ''' the caller formats it before the call. CrossTrade and TranMethod are Integer here but
        ''' String in BndBackDatedTran. The three ImpairDate parameters are matched only by
        ''' position.
        ''' </summary>
        Public Sub BndSaveBackDatedTransactions(ByVal BndTrading As DataTable, ByVal StockCode As String, ByVal TrnCode As String, ByVal ImpairDate As Date, ByVal ImpairDate2 As Date, ByVal ImpairDate3 As Date, ByVal Yield As String, ByVal CounterParty As String, ByVal v_dblNewPrice As Double, ByVal CrossTrade As Integer, ByVal TranMethod As Integer, ByVal Comment As String, ByVal LCD As String, ByVal NCD As String, ByVal CalcPrice As Integer, ByVal CalcBuyYield As Integer, ByVal InstructionID As String, ByVal MaturityDate As String) Implements IProcessingService.BndSaveBackDatedTransactions
            Channel.BndSaveBackDatedTransactions(BndTrading, StockCode, TrnCode, ImpairDate, ImpairDate2, ImpairDate3, Yield, CounterParty, v_dblNewPrice, CrossTrade, TranMethod, Comment, LCD, NCD, CalcPrice, CalcBuyYield, InstructionID, MaturityDate)
        End Sub

        ''' <summary>
        ''' Same leading parameters as the revaluation calls, but with no Msg output. Nothing comes
        ''' back to the caller except an exception on failure. ChkAccInt is passed last.
        ''' </summary>
        Public Sub BondReDiminution(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ChkAccInt As Boolean) Implements IProcessingService.BondReDiminution
            Channel.BondReDiminution(StockCycle, p1, Startdate, EndDate, FundCode, StockCode, ChkAccInt)
        End Sub

        ''' <summary>
        ''' Msg is the fifth parameter and ByRef, sitting between the dates and FundGroup. If a
        ''' caller passes a literal or an expression there, VB hands the channel a temporary, and
        ''' the message written back is lost. To receive it, pass a variable.
        ''' </summary>
        Public Sub BondRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal ChkAccInt As Boolean) Implements IProcessingService.BondRevaluation
            Channel.BondRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode, ChkAccInt)
        End Sub

        ''' <summary>
        ''' SDividendOK is the only output, returned through ByRef as a String. The two date inputs
        ''' arrive in different forms: SDivValDate is a String and DateEditPricingDate is a Date. p2
        ''' and True2 are separate Booleans at positions three and six.
        ''' </summary>
        Public Sub CloseUnitPricing(ByVal SDivValDate As String, ByVal SDivFundCode As String, ByVal p2 As Boolean, ByVal SDivGridRow As String, ByVal DateEditPricingDate As Date, ByVal True2 As Boolean, ByRef SDividendOK As String) Implements IProcessingService.CloseUnitPricing
            Channel.CloseUnitPricing(SDivValDate, SDivFundCode, p2, SDivGridRow, DateEditPricingDate, True2, SDividendOK)
        End Sub

        ''' <summary>
        ''' IntRate is Decimal, while TradeVolume and PaidAmount are Double. No conversion happens
        ''' in this method, so the channel sees whatever rounding the caller already applied. Two
        ''' Boolean/Date pairs are forwarded by position: OverWriteAccDate with PlacementAccDate,
        ''' and OverWriteMatAccDate with MatureDate.
        ''' </summary>
        Public Sub CreateBAEvent(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CP As String, ByVal TrnCcy As String, ByVal IntRate As Decimal, ByVal TradeVolume As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal PlacementAccDate As Date, ByVal OverWriteMatAccDate As Boolean, ByVal MatureDate As Date, ByVal AutoSettleMaturity As Boolean, ByVal IntRcv As String, ByVal BACode As String, ByVal PaidAmount As Double) Implements IProcessingService.CreateBAEvent
            Channel.CreateBAEvent(FundCode, StockCode, TradeDate, MaturityDate, CP, TrnCcy, IntRate, TradeVolume, CustodianCode, SourceBankAcc, Remarks, KeyInBy, KeyInDate, TrnID, OverWriteAccDate, PlacementAccDate, OverWriteMatAccDate, MatureDate, AutoSettleMaturity, IntRcv, BACode, PaidAmount)
        End Sub

        ''' <summary>
        ''' BackDate, BackDate2 and p16 are three Booleans in a row, and only their order separates
        ''' them. For example, (…, True, False, False, …) sets BackDate alone. p7 and p17 are
        ''' separate Integer inputs.
        ''' </summary>
        Public Sub CreateMargin(ByVal TrnType As String, ByVal FundCode As String, ByVal p2 As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CPCode As String, ByVal SettCurrency As String, ByVal p7 As Integer, ByVal TopUp As String, ByVal FacilityId As String, ByVal BankAccNo As String, ByVal Remark As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal BackDate As Boolean, ByVal BackDate2 As Boolean, ByVal p16 As Boolean, ByVal p17 As Integer) Implements IProcessingService.CreateMargin
            Channel.CreateMargin(TrnType, FundCode, p2, TradeDate, MaturityDate, CPCode, SettCurrency, p7, TopUp, FacilityId, BankAccNo, Remark, KeyInBy, KeyInDate, BackDate, BackDate2, p16, p17)
        End Sub

        ''' <summary>
        ''' Same argument list as BondReDiminution without the ChkAccInt flag: six inputs and no
        ''' output.
        ''' </summary>
        Public Sub CSHReDiminution(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal StockCode As String) Implements IProcessingService.CSHReDiminution
            Channel.CSHReDiminution(StockCycle, p1, Startdate, EndDate, FundCode, StockCode)
        End Sub

        ''' <summary>
        ''' CSHRevaluation, DCIRevaluation, DEVRevaluation, EQTRevaluation, FWDRevaluation,
        ''' IRSRevaluation and UTFRevaluation all share this seven-parameter list, with Msg ByRef in
        ''' fifth place. A call written for one compiles unchanged against another, so check the
        ''' method name when editing a caller. SblRevaluation takes FundCode where these take
        ''' FundGroup.
        ''' </summary>
        Public Sub CSHRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.CSHRevaluation
            Channel.CSHRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode)
        End Sub

        ''' <summary>
        ''' Same parameter list as CSHRevaluation; only the channel operation differs.
        ''' </summary>
        Public Sub DCIRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.DCIRevaluation
            Channel.DCIRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode)
        End Sub

        ''' <summary>
        ''' One call returns three strings through ByRef: Msg, FinMsg and FinID. DevTable is
        ''' serialized into the request message, so changes the service makes to its deserialized
        ''' table do not show up in the caller's table. Only the ByRef strings carry results back.
        ''' </summary>
        Public Sub DevDeal(ByVal DevTable As DataTable, ByRef Msg As String, ByRef FinMsg As String, ByRef FinID As String) Implements IProcessingService.DevDeal
            Channel.DevDeal(DevTable, Msg, FinMsg, FinID)
        End Sub

        ''' <summary>
        ''' Same shape as the other revaluation calls, with Msg written back through ByRef.
        ''' </summary>
        Public Sub DEVRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.DEVRevaluation
            Channel.DEVRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode)
        End Sub

        ''' <summary>
        ''' Has twenty-three parameters, the same count as RecreateCashEvent, with the same types in
        ''' most positions. Two positions differ. AutoSettleMaturity is Boolean here but String
        ''' there. The twenty-first parameter, IntRcv, is a String here, whereas the matching
        ''' Interest there is Double. Code shared between the two calls must account for these
        ''' positions.
        ''' </summary>
        Public Sub EditReverseRollCashEvent(ByVal EntryMode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CP As String, ByVal TrnCcy As String, ByVal IntRate As Decimal, ByVal TradeVolume As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal PlacementAccDate As Date, ByVal OverWriteMatAccDate As Boolean, ByVal MatureDate As Date, ByVal AutoSettleMaturity As Boolean, ByVal IntRcv As String, ByVal Omnibus As String, ByVal CshValuationMethod As Integer) Implements IProcessingService.EditReverseRollCashEvent
            Channel.EditReverseRollCashEvent(EntryMode, FundCode, StockCode, TradeDate, MaturityDate, CP, TrnCcy, IntRate, TradeVolume, CustodianCode, SourceBankAcc, Remarks, KeyInBy, KeyInDate, TrnID, OverWriteAccDate, PlacementAccDate, OverWriteMatAccDate, MatureDate, AutoSettleMaturity, IntRcv, Omnibus, CshValuationMethod)
        End Sub

        ''' <summary>
        ''' Same parameter list as the other revaluation calls.
        ''' </summary>
        Public Sub EQTRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.EQTRevaluation
            Channel.EQTRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode)
        End Sub

        ''' <summary>
        ''' Returns the channel's Boolean unchanged and fills four ByRef strings: Msg, Result,
        ''' EODWarnMsg and EOD_WrnMsg. A False result and a thrown exception are separate outcomes
        ''' for the caller to handle. Skip (sixth) and Skip2 (tenth) are distinct Boolean inputs, as
        ''' are EODWarnMsg (fifth) and EOD_WrnMsg (ninth).
        ''' </summary>
        Public Function ExecFunction(ByVal qScriptID As String, ByVal Cycle As Integer, ByRef Msg As String, ByRef Result As String, ByRef EODWarnMsg As String, ByVal Skip As Boolean, ByVal IsSODEOD As Boolean, ByVal AdHocCache As Integer, ByRef EOD_WrnMsg As String, ByVal Skip2 As Boolean) As Boolean Implements IProcessingService.ExecFunction
            Return Channel.ExecFunction(qScriptID, Cycle, Msg, Result, EODWarnMsg, Skip, IsSODEOD, AdHocCache, EOD_WrnMsg, Skip2)
        End Function

        ''' <summary>
        ''' p1 and False2 are both Boolean. False2 carries whatever value the caller passes; the
        ''' method does not force it to False.
        ''' </summary>
        Public Sub FRXBatchUpload(ByVal DTFRX As DataTable, ByVal p1 As Boolean, ByVal False2 As Boolean) Implements IProcessingService.FRXBatchUpload
            Channel.FRXBatchUpload(DTFRX, p1, False2)
        End Sub

        ''' <summary>
        ''' IsEdit is a String, not a Boolean, even though AutoSettle just before it is a Boolean.
        ''' retailrate is the only Double. CurrPair, bcurr1, bcurr2 and SettCurr are consecutive
        ''' strings matched by position.
        ''' </summary>
        Public Sub FRXEvent(ByVal DTFRX As DataTable, ByVal TranType As String, ByVal TradeDate As Date, ByVal SpotDate As Date, ByVal CurrPair As String, ByVal bcurr1 As String, ByVal bcurr2 As String, ByVal SettCurr As String, ByVal FI As String, ByVal retailrate As Double, ByVal qAttrib As String, ByVal AutoSettle As Boolean, ByVal IsEdit As String) Implements IProcessingService.FRXEvent
            Channel.FRXEvent(DTFRX, TranType, TradeDate, SpotDate, CurrPair, bcurr1, bcurr2, SettCurr, FI, retailrate, qAttrib, AutoSettle, IsEdit)
        End Sub

        ''' <summary>
        ''' Takes nine parameters, fewer than FRXEvent. It has no TranType, bcurr1, bcurr2,
        ''' retailrate or qAttrib, and it adds stCurrSecCode after FI. The remaining parameters keep
        ''' their relative order.
        ''' </summary>
        Public Sub FRXEventMIDENO(ByVal DTFRX As DataTable, ByVal TradeDate As Date, ByVal SpotDate As Date, ByVal CurrPair As String, ByVal SettCurr As String, ByVal FI As String, ByVal stCurrSecCode As String, ByVal AutoSettle As Boolean, ByVal IsEdit As String) Implements IProcessingService.FRXEventMIDENO
            Channel.FRXEventMIDENO(DTFRX, TradeDate, SpotDate, CurrPair, SettCurr, FI, stCurrSecCode, AutoSettle, IsEdit)
        End Sub

        ''' <summary>
        ''' Same parameter list as the other revaluation calls.
        ''' </summary>
        Public Sub FWDRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.FWDRevaluation
            Channel.FWDRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode)
        End Sub

        ''' <summary>
        ''' PostJournal is an Integer and FeeType a Double. The channel's Boolean is returned as is.
        ''' </summary>
        Public Function GenAdHocMJ(ByVal FundGrp As String, ByVal AdHocDate As Date, ByVal PostJournal As Integer, ByVal AdHocAmt As Double, ByVal AdHocCurrency As String, ByVal FeeType As Double) As Boolean Implements IProcessingService.GenAdHocMJ
            Return Channel.GenAdHocMJ(FundGrp, AdHocDate, PostJournal, AdHocAmt, AdHocCurrency, FeeType)
        End Function

        ''' <summary>
        ''' Two inputs and no ByRef outputs; the channel's Boolean is returned directly.
        ''' </summary>
        Public Function GenerateBloombergIntegrationUnits(ByVal Startdate As Date, ByVal Remarks As String) As Boolean Implements IProcessingService.GenerateBloombergIntegrationUnits
            Return Channel.GenerateBloombergIntegrationUnits(Startdate, Remarks)
        End Function

        ''' <summary>
        ''' Msg comes second here, right after StockCycle. In the revaluation calls it follows the
        ''' dates instead, so arguments cannot be copied between the two kinds of call without
        ''' reordering.
        ''' </summary>
        Public Sub GenerateBndCoupon(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal Startdate As Date, ByVal StockCode As String, ByVal FundCode As String) Implements IProcessingService.GenerateBndCoupon
            Channel.GenerateBndCoupon(StockCycle, Msg, p2, Startdate, StockCode, FundCode)
        End Sub

        ''' <summary>
        ''' Same parameters in the same order as GenerateBndCoupon, so one argument set serves both
        ''' calls.
        ''' </summary>
        Public Sub GenerateBndMaturity(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal Startdate As Date, ByVal StockCode As String, ByVal FundCode As String) Implements IProcessingService.GenerateBndMaturity
            Channel.GenerateBndMaturity(StockCycle, Msg, p2, Startdate, StockCode, FundCode)
        End Sub

        ''' <summary>
        ''' Passes a fund code and a date through unchanged, with no output.
        ''' </summary>
        Public Sub GenerateCurrencyShadow(ByVal FundCode As String, ByVal Startdate As Date) Implements IProcessingService.GenerateCurrencyShadow
            Channel.GenerateCurrencyShadow(FundCode, Startdate)
        End Sub

        ''' <summary>
        ''' Results come back two ways: the Boolean return, and Err written back through ByRef after
        ''' the call.
        ''' </summary>
        Public Function GenerateDistributionEqualisationtoMJ(ByVal Startdate As Date, ByVal Enddate As Date, ByVal FundGrpCode As String, ByVal Remarks As String, ByRef Err As String) As Boolean Implements IProcessingService.GenerateDistributionEqualisationtoMJ
            Return Channel.GenerateDistributionEqualisationtoMJ(Startdate, Enddate, FundGrpCode, Remarks, Err)
        End Function

        ''' <summary>
        ''' Forwards the date and flag unchanged, with no output.
        ''' </summary>
        Public Sub GenerateRadarAudit(ByVal AuditDate As Date, ByVal FlagInitial As Boolean) Implements IProcessingService.GenerateRadarAudit
            Channel.GenerateRadarAudit(AuditDate, FlagInitial)
        End Sub

        ''' <summary>
        ''' AccDate, SettDate and AccDate2 are three Date parameters in a row, so the channel
        ''' matches them strictly by position.
        ''' </summary>
        Public Sub GenerateSBLBillingArchiveMst(ByVal p0 As String, ByVal CPCode As String, ByVal AccDate As Date, ByVal SettDate As Date, ByVal AccDate2 As Date, ByVal Remarks As String) Implements IProcessingService.GenerateSBLBillingArchiveMst
            Channel.GenerateSBLBillingArchiveMst(p0, CPCode, AccDate, SettDate, AccDate2, Remarks)
        End Sub

        ''' <summary>
        ''' The table is serialized with the request, and the two dates and p3 go alongside it.
        ''' Nothing comes back.
        ''' </summary>
        Public Sub GenerateSpecialIndex(ByVal DTIndex As DataTable, ByVal GenStartDate As Date, ByVal GenEndDate As Date, ByVal p3 As String) Implements IProcessingService.GenerateSpecialIndex
            Channel.GenerateSpecialIndex(DTIndex, GenStartDate, GenEndDate, p3)
        End Sub

        ''' <summary>
        ''' TransCount is a ByRef Integer and holds the channel's value after the call returns.
        ''' PostJou is Boolean here, while GenAdHocMJ and GenPMEOMFeeAccrual take PostJournal as an
        ''' Integer.
        ''' </summary>
        Public Sub GenFundAcrrualFee(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal PostJou As Boolean, ByRef TransCount As Integer) Implements IProcessingService.GenFundAcrrualFee
            Channel.GenFundAcrrualFee(FundGrp, Startdate, EndDate, PostJou, TransCount)
        End Sub

        ''' <summary>
        ''' WDLAmt arrives as a String, not a number. EndDate and EndDate2 are separate Date inputs.
        ''' The Boolean comes straight from the channel.
        ''' </summary>
        Public Function GenPMEOMFeeAccrual(ByVal FundGrp As String, ByVal EndDate As Date, ByVal PostJournal As Integer, ByVal WDLType As String, ByVal EndDate2 As Date, ByVal WDLAmt As String, ByVal FundCoID As String) As Boolean Implements IProcessingService.GenPMEOMFeeAccrual
            Return Channel.GenPMEOMFeeAccrual(FundGrp, EndDate, PostJournal, WDLType, EndDate2, WDLAmt, FundCoID)
        End Function

        ''' <summary>
        ''' Msg is second, after StockCycle, as in GenerateBndCoupon. The rows to act on are
        ''' supplied as a table rather than as codes.
        ''' </summary>
        Public Sub GenSpecialCshMaturity(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal DTCshHst As DataTable) Implements IProcessingService.GenSpecialCshMaturity
            Channel.GenSpecialCshMaturity(StockCycle, Msg, p2, DTCshHst)
        End Sub

        ''' <summary>
        ''' Similar to GenPMEOMFeeAccrual, but the sixth parameter, p5, is Double where WDLAmt there
        ''' is String. PostDate is also added at the end, so the two calls cannot share an argument
        ''' list.
        ''' </summary>
        Public Function GenWrapFeeAccrual(ByVal FundGrp As String, ByVal EndDate As Date, ByVal p2 As Integer, ByVal p3 As String, ByVal EndDate2 As Date, ByVal p5 As Double, ByVal FundCoID As String, ByVal PostDate As Date) As Boolean Implements IProcessingService.GenWrapFeeAccrual
            Return Channel.GenWrapFeeAccrual(FundGrp, EndDate, p2, p3, EndDate2, p5, FundCoID, PostDate)
        End Function

        ''' <summary>
        ''' Passes the path and two further strings unchanged. Nothing here checks the path.
        ''' </summary>
        Public Sub ImportBndSecFrmBloombergTxt(ByVal FilePath As String, ByVal p1 As String, ByVal p2 As String) Implements IProcessingService.ImportBndSecFrmBloombergTxt
            Channel.ImportBndSecFrmBloombergTxt(FilePath, p1, p2)
        End Sub

        ''' <summary>
        ''' The caller gets two strings from one call: the return value, and Err written back
        ''' through ByRef.
        ''' </summary>
        Public Function ImportMarketCapNYield(ByVal DTDivNMarketCap As DataTable, ByRef Err As String) As String Implements IProcessingService.ImportMarketCapNYield
            Return Channel.ImportMarketCapNYield(DTDivNMarketCap, Err)
        End Function

        ''' <summary>
        ''' Like ImportMarketCapNYield, this returns a String and also writes a second string back
        ''' through the ByRef SuccessMsg.
        ''' </summary>
        Public Function ImportMIDENOCustodianTxtByCycle(ByVal Cycle As Integer, ByRef SuccessMsg As String) As String Implements IProcessingService.ImportMIDENOCustodianTxtByCycle
            Return Channel.ImportMIDENOCustodianTxtByCycle(Cycle, SuccessMsg)
        End Function

        ''' <summary>
        ''' Same parameter list as the other revaluation calls.
        ''' </summary>
        Public Sub IRSRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.IRSRevaluation
            Channel.IRSRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode)
        End Sub

        ''' <summary>
        ''' Twenty-eight arguments are forwarded in order. Msg, the only ByRef, is twenty-seventh,
        ''' near the end and not beside the other outputs of similar calls. Rates and prices are
        ''' Decimal, p13 and False2 are adjacent Booleans, and FXConv is a third Boolean placed
        ''' last.
        ''' </summary>
        Public Sub LNKEvent(ByVal DTLNK As DataTable, ByVal ParcelID As String, ByVal TrnCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal StartSettleDate As Date, ByVal ExpiryDate As Date, ByVal CP As String, ByVal SettCurrency As String, ByVal CurrencyPair As String, ByVal YTBank As Decimal, ByVal Remarks As String, ByVal p13 As Boolean, ByVal False2 As Boolean, ByVal StrikePrice As Decimal, ByVal SpotPrice As Decimal, ByVal PlaceAccDate As Date, ByVal MatAccDate As Date, ByVal ExpiryRate As Decimal, ByVal ParticipateRate As Decimal, ByVal UnderlyingAsset As String, ByVal ExcelBasis As Integer, ByVal ValCode As String, ByVal DerType As String, ByVal LNPrice As Decimal, ByRef Msg As String, ByVal FXConv As Boolean) Implements IProcessingService.LNKEvent
            Channel.LNKEvent(DTLNK, ParcelID, TrnCode, StockCode, TradeDate, MaturityDate, StartSettleDate, ExpiryDate, CP, SettCurrency, CurrencyPair, YTBank, Remarks, p13, False2, StrikePrice, SpotPrice, PlaceAccDate, MatAccDate, ExpiryRate, ParticipateRate, UnderlyingAsset, ExcelBasis, ValCode, DerType, LNPrice, Msg, FXConv)
        End Sub

        ''' <summary>
        ''' Twenty-three arguments. The amounts (SCNetProceed, PrincipalAmt, InterestAmt,
        ''' PenaltyAmt, Expenses) are Decimal, while IntRate, PenaltyRate and ExRate are Double, so
        ''' values move between the two types only where the caller converts them. TradeDate and
        ''' TradeDate2 are separate inputs.
        ''' </summary>
        Public Sub LoanEVT(ByVal EventID As String, ByVal MasterID As String, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal TradeDate2 As Date, ByVal LoanAccCode As String, ByVal FundCode As String, ByVal SCNetProceed As Decimal, ByVal TrnCode As String, ByVal PrincipalAmt As Decimal, ByVal IntRate As Double, ByVal InterestAmt As Decimal, ByVal PenaltyRate As Double, ByVal PenaltyAmt As Decimal, ByVal Expenses As Decimal, ByVal ExRate As Double, ByVal LPD As String, ByVal LDExpiryDate As Date, ByVal p19 As String, ByVal Remarks As String, ByVal ParcelID As String, ByVal p22 As Boolean) Implements IProcessingService.LoanEVT
            Channel.LoanEVT(EventID, MasterID, TradeDate, AccDate, SettleDate, TradeDate2, LoanAccCode, FundCode, SCNetProceed, TrnCode, PrincipalAmt, IntRate, InterestAmt, PenaltyRate, PenaltyAmt, Expenses, ExRate, LPD, LDExpiryDate, p19, Remarks, ParcelID, p22)
        End Sub

        ''' <summary>
        ''' The table goes with the request; Interest is passed as a String, not a number.
        ''' </summary>
        Public Sub MMBatchUplift(ByVal DTCashMstHst As DataTable, ByVal UpliftDate As Date, ByVal Interest As String, ByVal Remarks As String) Implements IProcessingService.MMBatchUplift
            Channel.MMBatchUplift(DTCashMstHst, UpliftDate, Interest, Remarks)
        End Sub

        ''' <summary>
        ''' Three tables go in, and four values come back through ByRef: Err and three Integer
        ''' counts, NoPL, NoMT and NoFPL. The caller reads the counts from its own variables after
        ''' the call.
        ''' </summary>
        Public Sub NorrotorCashPlacementProcessing(ByVal Upload As DataTable, ByVal Settle As DataTable, ByVal ForeignUpload As DataTable, ByRef Err As String, ByRef NoPL As Integer, ByRef NoMT As Integer, ByRef NoFPL As Integer) Implements IProcessingService.NorrotorCashPlacementProcessing
            Channel.NorrotorCashPlacementProcessing(Upload, Settle, ForeignUpload, Err, NoPL, NoMT, NoFPL)
        End Sub

        ''' <summary>
        ''' One table is sent, and three strings come back through ByRef. They follow the table in
        ''' the order Msg, WarnInfo, SysWarnInfo.
        ''' </summary>
        Public Sub ProcessP2PTransaction(ByVal tblToProcess As DataTable, ByRef Msg As String, ByRef WarnInfo As String, ByRef SysWarnInfo As String) Implements IProcessingService.ProcessP2PTransaction
            Channel.ProcessP2PTransaction(tblToProcess, Msg, WarnInfo, SysWarnInfo)
        End Sub

        ''' <summary>
        ''' See EditReverseRollCashEvent for how the types differ. Here AutoSettleMaturity is a
        ''' String, and Interest (twenty-first) is a Double.
        ''' </summary>
        Public Sub RecreateCashEvent(ByVal EventCode As String, ByVal FundCode As String, ByVal ShortCode As String, ByVal dtTradeDate As Date, ByVal MaturityDate As Date, ByVal StockSecurityID As String, ByVal CurrencyCode As String, ByVal IntRate As Decimal, ByVal Amount As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal AccDatePlace As Date, ByVal OverWriteMatAccDate As Boolean, ByVal AccDateMature As Date, ByVal AutoSettleMaturity As String, ByVal Interest As Double, ByVal Omnibus As String, ByVal CshValuationMethod As Integer) Implements IProcessingService.RecreateCashEvent
            Channel.RecreateCashEvent(EventCode, FundCode, ShortCode, dtTradeDate, MaturityDate, StockSecurityID, CurrencyCode, IntRate, Amount, CustodianCode, SourceBankAcc, Remarks, KeyInBy, KeyInDate, TrnID, OverWriteAccDate, AccDatePlace, OverWriteMatAccDate, AccDateMature, AutoSettleMaturity, Interest, Omnibus, CshValuationMethod)
        End Sub

        ''' <summary>
        ''' Thirty-seven arguments are forwarded in order. FwdPtBnk is Double, but FwdPointBnk a few
        ''' places later is Decimal. Inside this method, the name DateTime refers to the parameter,
        ''' so new code here that needs the type should write Date or System.DateTime. p26 and p28
        ''' are Booleans separated by the AutoSettle string.
        ''' </summary>
        Public Sub RecreateFWDEvent(ByVal GroupID As String, ByVal MasterID As String, ByVal TransType As String, ByVal FundCode As String, ByVal dtTradeDate As Date, ByVal SpotDate As Date, ByVal MatDate As Date, ByVal AccDate As Date, ByVal FXDate As Date, ByVal KindfFX As Double, ByVal FwdPtBnk As Double, ByVal FIID As String, ByVal FwdPt As Decimal, ByVal FwdPtClient As Decimal, ByVal FwdPointBnk As Decimal, ByVal DealRate As Decimal, ByVal dbpurchasecost As Decimal, ByVal SettleBnkAmt As Double, ByVal WSProfit As Double, ByVal SettleCurr As String, ByVal StockCode As String, ByVal p21 As String, ByVal Remarks As String, ByVal DateTime As Date, ByVal KeyInBy As String, ByVal ParcelID As String, ByVal p26 As Boolean, ByVal AutoSettle As String, ByVal p28 As Boolean, ByVal HedgeTagKey As String, ByVal MasterBuyID As String, ByVal ValCode As String, ByVal OpenRefNo As String, ByVal PurchaseDate As Date, ByVal RefNo As String, ByVal RefRateClose As Decimal, ByVal DeliverFX As Integer) Implements IProcessingService.RecreateFWDEvent
            Channel.RecreateFWDEvent(GroupID, MasterID, TransType, FundCode, dtTradeDate, SpotDate, MatDate, AccDate, FXDate, KindfFX, FwdPtBnk, FIID, FwdPt, FwdPtClient, FwdPointBnk, DealRate, dbpurchasecost, SettleBnkAmt, WSProfit, SettleCurr, StockCode, p21, Remarks, DateTime, KeyInBy, ParcelID, p26, AutoSettle, p28, HedgeTagKey, MasterBuyID, ValCode, OpenRefNo, PurchaseDate, RefNo, RefRateClose, DeliverFX)
        End Sub

        ''' <summary>
        ''' Twenty-five arguments, including two tables (DTCollateral and DTMargin) serialized with
        ''' the request. IntRate is a String here, whereas the cash-event calls take it as Decimal.
        ''' BackDate and BackDate2 are adjacent Booleans. Threshold, a Double, comes last.
        ''' </summary>
        Public Sub ReverseRepoToCshEvent(ByVal TrnCode As String, ByVal Currency As String, ByVal SearchSecurityCode As String, ByVal PlacementDate As Date, ByVal ValueDate As Date, ByVal Maturity As Date, ByVal StockCode As String, ByVal SecurityCode As String, ByVal IntRate As String, ByVal Qty As Double, ByVal CustodianCPCode As String, ByVal SourceBankAcc As String, ByVal PayType As String, ByVal KeyInBy As String, ByVal AccDate As Date, ByVal BackDate As Boolean, ByVal BackDate2 As Boolean, ByVal AutoSettle As String, ByVal AutoSettleInt As Double, ByVal p19 As String, ByVal TotalNominalUnitAmount As Double, ByVal IsRepo As Boolean, ByVal DTCollateral As DataTable, ByVal DTMargin As DataTable, ByVal Threshold As Double) Implements IProcessingService.ReverseRepoToCshEvent
            Channel.ReverseRepoToCshEvent(TrnCode, Currency, SearchSecurityCode, PlacementDate, ValueDate, Maturity, StockCode, SecurityCode, IntRate, Qty, CustodianCPCode, SourceBankAcc, PayType, KeyInBy, AccDate, BackDate, BackDate2, AutoSettle, AutoSettleInt, p19, TotalNominalUnitAmount, IsRepo, DTCollateral, DTMargin, Threshold)
        End Sub

        ''' <summary>
        ''' A single identifier string goes through, and nothing is returned.
        ''' </summary>
        Public Sub ReverseUpliftment(ByVal qMasterID As String) Implements IProcessingService.ReverseUpliftment
            Channel.ReverseUpliftment(qMasterID)
        End Sub

        ''' <summary>
        ''' Msg is second, after RevDate; p5 is the only Boolean and comes last.
        ''' </summary>
        Public Sub RollBondService(ByVal RevDate As Date, ByRef Msg As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal MasterBuyID As String, ByVal p5 As Boolean) Implements IProcessingService.RollBondService
            Channel.RollBondService(RevDate, Msg, qFundCode, qStockCode, MasterBuyID, p5)
        End Sub

        ''' <summary>
        ''' Msg is ByRef and last, after the date and fund code.
        ''' </summary>
        Public Sub RollCashFXAvgCost(ByVal Startdate As Date, ByVal FundCode As String, ByRef Msg As String) Implements IProcessingService.RollCashFXAvgCost
            Channel.RollCashFXAvgCost(Startdate, FundCode, Msg)
        End Sub

        ''' <summary>
        ''' Same parameter order as RollUTF: Msg fourth, then the Boolean. RollEQT puts the Boolean
        ''' before Msg, so arguments copied from one to the other must be swapped.
        ''' </summary>
        Public Sub RollCSHNew(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String, ByVal p4 As Boolean) Implements IProcessingService.RollCSHNew
            Channel.RollCSHNew(Startdate, FundGroup, StockCode, Msg, p4)
        End Sub

        ''' <summary>
        ''' Same order as RollFWD and RollIRS: the date, then Msg, then FundGroup, StockCode and a
        ''' String p4.
        ''' </summary>
        Public Sub RollDerivative(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String) Implements IProcessingService.RollDerivative
            Channel.RollDerivative(Startdate, Msg, FundGroup, StockCode, p4)
        End Sub

        ''' <summary>
        ''' Here the Boolean p3 comes before the ByRef Msg, the reverse of RollCSHNew and RollUTF.
        ''' RollSBL uses this same order.
        ''' </summary>
        Public Sub RollEQT(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByVal p3 As Boolean, ByRef Msg As String) Implements IProcessingService.RollEQT
            Channel.RollEQT(Startdate, FundGroup, StockCode, p3, Msg)
        End Sub

        ''' <summary>
        ''' Two date bounds, then ExpFlag and GSTExpFlag as Integer flags, not Booleans. There is no
        ''' output.
        ''' </summary>
        Public Sub RollEQTExpenses(ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal p3 As String, ByVal ExpFlag As Integer, ByVal GSTExpFlag As Integer) Implements IProcessingService.RollEQTExpenses
            Channel.RollEQTExpenses(Startdate, EndDate, FundCode, p3, ExpFlag, GSTExpFlag)
        End Sub

        ''' <summary>
        ''' Forwards a date range and a fund code, with no output.
        ''' </summary>
        Public Sub RollExchange(ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String) Implements IProcessingService.RollExchange
            Channel.RollExchange(Startdate, EndDate, FundCode)
        End Sub

        ''' <summary>
        ''' Same order as RollDerivative.
        ''' </summary>
        Public Sub RollFWD(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String) Implements IProcessingService.RollFWD
            Channel.RollFWD(Startdate, Msg, FundGroup, StockCode, p4)
        End Sub

        ''' <summary>
        ''' p2 is a String that sits before FundGroup. IsFundGroup comes last.
        ''' </summary>
        Public Sub RollGains(ByVal Startdate As Date, ByVal EndDate As Date, ByVal p2 As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal IsFundGroup As Boolean) Implements IProcessingService.RollGains
            Channel.RollGains(Startdate, EndDate, p2, FundGroup, StockCode, IsFundGroup)
        End Sub

        ''' <summary>
        ''' Returns the channel's Boolean for the fund and date range.
        ''' </summary>
        Public Function RollGLCode(ByVal FundCode As String, ByVal Startdate As Date, ByVal Enddate As Date) As Boolean Implements IProcessingService.RollGLCode
            Return Channel.RollGLCode(FundCode, Startdate, Enddate)
        End Function

        ''' <summary>
        ''' Same order as RollDerivative.
        ''' </summary>
        Public Sub RollIRS(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String) Implements IProcessingService.RollIRS
            Channel.RollIRS(Startdate, Msg, FundGroup, StockCode, p4)
        End Sub

        ''' <summary>
        ''' Msg is last here, with no trailing flag.
        ''' </summary>
        Public Sub RollLNK(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String) Implements IProcessingService.RollLNK
            Channel.RollLNK(Startdate, FundGroup, StockCode, Msg)
        End Sub

        ''' <summary>
        ''' p0 is an Integer placed before the date. IsFundGroup is last, as in RollGains.
        ''' </summary>
        Public Sub RollNAV(ByVal p0 As Integer, ByVal Startdate As Date, ByVal FundGroup As String, ByVal p3 As String, ByVal p4 As String, ByVal IsFundGroup As Boolean) Implements IProcessingService.RollNAV
            Channel.RollNAV(p0, Startdate, FundGroup, p3, p4, IsFundGroup)
        End Sub

        ''' <summary>
        ''' Same order as RollEQT: Boolean p3, then ByRef Msg.
        ''' </summary>
        Public Sub RollSBL(ByVal TradeDate As Date, ByVal qFundCode As String, ByVal qStockCode As String, ByVal p3 As Boolean, ByRef Msg As String) Implements IProcessingService.RollSBL
            Channel.RollSBL(TradeDate, qFundCode, qStockCode, p3, Msg)
        End Sub

        ''' <summary>
        ''' IsFundGroup is forwarded last, after the date and FundGroup.
        ''' </summary>
        Public Sub RollTrialBalance(ByVal Startdate As Date, ByVal FundGroup As String, ByVal IsFundGroup As Boolean) Implements IProcessingService.RollTrialBalance
            Channel.RollTrialBalance(Startdate, FundGroup, IsFundGroup)
        End Sub

        ''' <summary>
        ''' Same order as RollCSHNew.
        ''' </summary>
        Public Sub RollUTF(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String, ByVal p4 As Boolean) Implements IProcessingService.RollUTF
            Channel.RollUTF(Startdate, FundGroup, StockCode, Msg, p4)
        End Sub

        ''' <summary>
        ''' Sends only the table and returns nothing.
        ''' </summary>
        Public Sub SaveCashTransfer(ByVal TransferData As DataTable) Implements IProcessingService.SaveCashTransfer
            Channel.SaveCashTransfer(TransferData)
        End Sub

        ''' <summary>
        ''' bNew, p2 and p3 follow the table.
        ''' </summary>
        Public Sub SaveGSTPmt(ByVal DT As DataTable, ByVal bNew As Boolean, ByVal p2 As Integer, ByVal p3 As String) Implements IProcessingService.SaveGSTPmt
            Channel.SaveGSTPmt(DT, bNew, p2, p3)
        End Sub

        ''' <summary>
        ''' Thirty arguments. DealDate through PurchaseDate are eight Date parameters in a row, so a
        ''' misordered call compiles silently. LCD and NCD are Date here but String in the bond
        ''' calls.
        ''' </summary>
        Public Sub SaveIRSTrn(ByVal DTIRS As DataTable, ByVal GetIRSDerType As String, ByVal StockCode As String, ByVal TrnCode As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal AccDate As Date, ByVal PayDate As Date, ByVal MaturityDate As Date, ByVal LCD As Date, ByVal NCD As Date, ByVal PurchaseDate As Date, ByVal CPCode As String, ByVal SettCurr As String, ByVal FixedRate As Decimal, ByVal ExcelBasis As Integer, ByVal Frequency As String, ByVal FloatIndex As String, ByVal FloatRate As Decimal, ByVal LCDFloatRate As Decimal, ByVal Remarks As String, ByVal ValCode As String, ByVal CRate As Decimal, ByVal CSwapRate As Decimal, ByVal CLCDRate As Decimal, ByVal CLCDSwapRate As Decimal, ByVal CFloatIndex As String, ByVal CSwapFloatIndex As String, ByVal IntInAdv As Boolean, ByVal TrnID As String) Implements IProcessingService.SaveIRSTrn
            Channel.SaveIRSTrn(DTIRS, GetIRSDerType, StockCode, TrnCode, DealDate, ValueDate, AccDate, PayDate, MaturityDate, LCD, NCD, PurchaseDate, CPCode, SettCurr, FixedRate, ExcelBasis, Frequency, FloatIndex, FloatRate, LCDFloatRate, Remarks, ValCode, CRate, CSwapRate, CLCDRate, CLCDSwapRate, CFloatIndex, CSwapFloatIndex, IntInAdv, TrnID)
        End Sub

        ''' <summary>
        ''' Has the revaluation parameter list, but with FundCode in the position where the others
        ''' take FundGroup.
        ''' </summary>
        Public Sub SblRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundCode As String, ByVal StockCode As String) Implements IProcessingService.SblRevaluation
            Channel.SblRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundCode, StockCode)
        End Sub

        ''' <summary>
        ''' Forwards an Integer and a String.
        ''' </summary>
        Public Sub SodGenTranCsh(ByVal p0 As Integer, ByVal p1 As String) Implements IProcessingService.SodGenTranCsh
            Channel.SodGenTranCsh(p0, p1)
        End Sub

        ''' <summary>
        ''' Count is a ByRef Integer that holds the channel's value after return. Payment is Boolean
        ''' and UTFlg Integer.
        ''' </summary>
        Public Sub SplitServNGSTFee(ByVal FundCode As String, ByVal Startdate As Date, ByVal PaymentType As String, ByVal PaymentDate As Date, ByVal Payment As Boolean, ByVal UTFlg As Integer, ByRef Count As Integer) Implements IProcessingService.SplitServNGSTFee
            Channel.SplitServNGSTFee(FundCode, Startdate, PaymentType, PaymentDate, Payment, UTFlg, Count)
        End Sub

        ''' <summary>
        ''' p4 and p5 follow ProductType as further strings, and nothing comes back.
        ''' </summary>
        Public Sub TargetEODCorrection(ByVal Cycle As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String, ByVal p4 As String, ByVal p5 As String) Implements IProcessingService.TargetEODCorrection
            Channel.TargetEODCorrection(Cycle, FundCode, StockCode, ProductType, p4, p5)
        End Sub

        ''' <summary>
        ''' Pending, Done, Failed and Msg are ByRef and are read by the caller after the call.
        ''' UTFlag, an input String, comes after them, so it is easy to misplace.
        ''' </summary>
        Public Sub TranProcessing(ByVal ProductType As String, ByVal Cycle As Integer, ByRef Pending As Integer, ByRef Done As Integer, ByRef Failed As Integer, ByRef Msg As String, ByVal UTFlag As String) Implements IProcessingService.TranProcessing
            Channel.TranProcessing(ProductType, Cycle, Pending, Done, Failed, Msg, UTFlag)
        End Sub

        ''' <summary>
        ''' The Boolean return comes along with two ByRef strings, Msg and Err.
        ''' </summary>
        Public Function TransferRealFX(ByVal FundCode As String, ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements IProcessingService.TransferRealFX
            Return Channel.TransferRealFX(FundCode, Startdate, Msg, Err)
        End Function

        ''' <summary>
        ''' The date range and codes go through unchanged, and KeyInBy is last.
        ''' </summary>
        Public Sub UpdateAssetCode(ByVal StockCode As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal AssetAccType As String, ByVal KeyInBy As String) Implements IProcessingService.UpdateAssetCode
            Channel.UpdateAssetCode(StockCode, Startdate, EndDate, FundCode, AssetAccType, KeyInBy)
        End Sub

        ''' <summary>
        ''' Same two-string shape as UpdateIssuerSizeXls and UpdateRatingBondWeb; only the operation
        ''' differs.
        ''' </summary>
        Public Sub UpdateBetaXls(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.UpdateBetaXls
            Channel.UpdateBetaXls(p0, p1)
        End Sub

        ''' <summary>
        ''' LCD and NCD are Dates here. AllowChanges is a String, not a Boolean.
        ''' </summary>
        Public Sub UpdateBndLCDNCD(ByVal StockCode As String, ByVal LCD As Date, ByVal NCD As Date, ByVal ReversalDate As Date, ByVal ChangeStart As Date, ByVal AllowChanges As String) Implements IProcessingService.UpdateBndLCDNCD
            Channel.UpdateBndLCDNCD(StockCode, LCD, NCD, ReversalDate, ChangeStart, AllowChanges)
        End Sub

        ''' <summary>
        ''' Forwards four inputs, with no output.
        ''' </summary>
        Public Sub UpdateInvestmentType(ByVal MasterId As String, ByVal Startdate As Date, ByVal Invtype As String, ByVal LabelCurrentInvtype As String) Implements IProcessingService.UpdateInvestmentType
            Channel.UpdateInvestmentType(MasterId, Startdate, Invtype, LabelCurrentInvtype)
        End Sub

        ''' <summary>
        ''' Same shape as UpdateBetaXls.
        ''' </summary>
        Public Sub UpdateIssuerSizeXls(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.UpdateIssuerSizeXls
            Channel.UpdateIssuerSizeXls(p0, p1)
        End Sub

        ''' <summary>
        ''' Same shape as UpdateBetaXls.
        ''' </summary>
        Public Sub UpdateRatingBondWeb(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.UpdateRatingBondWeb
            Channel.UpdateRatingBondWeb(p0, p1)
        End Sub

        ''' <summary>
        ''' The only call here with no parameters.
        ''' </summary>
        Public Sub UpdateSettleBankAcc() Implements IProcessingService.UpdateSettleBankAcc
            Channel.UpdateSettleBankAcc()
        End Sub

        ''' <summary>
        ''' The string array is serialized with the request. RecActSettle and RecActNotSettle come
        ''' back as ByRef Integers.
        ''' </summary>
        Public Sub UpdateSettlementTrnbyTrnID(ByVal arrDataIn As String(), ByVal Backdated As Boolean, ByVal AccDate As Date, ByVal PayMode As String, ByVal PayRef As String, ByVal Remarks As String, ByRef RecActSettle As Integer, ByRef RecActNotSettle As Integer) Implements IProcessingService.UpdateSettlementTrnbyTrnID
            Channel.UpdateSettlementTrnbyTrnID(arrDataIn, Backdated, AccDate, PayMode, PayRef, Remarks, RecActSettle, RecActNotSettle)
        End Sub

        ''' <summary>
        ''' Process is a String and Cycle an Integer.
        ''' </summary>
        Public Sub UpdateSODEOD(ByVal Process As String, ByVal Cycle As Integer) Implements IProcessingService.UpdateSODEOD
            Channel.UpdateSODEOD(Process, Cycle)
        End Sub

        ''' <summary>
        ''' Twenty-seven arguments. The five Trandate parameters are consecutive Dates. KeyInDate is
        ''' a String, not a Date, and Year is a Double. The three CostFC and two CostSC values are
        ''' interleaved with other Doubles, so their order matters.
        ''' </summary>
        Public Sub UpliftMM(ByVal CashMtyStockCode As String, ByVal Year As Double, ByVal p2 As Boolean, ByVal Swap_Form As String, ByVal FromFund As String, ByVal ToFund As String, ByVal Trandate As Date, ByVal Trandate2 As Date, ByVal Trandate3 As Date, ByVal Trandate4 As Date, ByVal Trandate5 As Date, ByVal CashMMUplift_CostCenterStockCash As String, ByVal CashMtyCCY As String, ByVal SpotRate As Double, ByVal CostFC As Double, ByVal TotalAccruedInterestAES As Double, ByVal CostSC As Double, ByVal CostFC2 As Double, ByVal CostFC3 As Double, ByVal CashMMUplift_StockCode As String, ByVal CashMMUplift_Counterparty As String, ByVal CostSC2 As Double, ByVal Remark As String, ByVal AccruedInterest As Double, ByVal ParcelID As String, ByVal KeyInDate As String, ByVal KeyInBy As String) Implements IProcessingService.UpliftMM
            Channel.UpliftMM(CashMtyStockCode, Year, p2, Swap_Form, FromFund, ToFund, Trandate, Trandate2, Trandate3, Trandate4, Trandate5, CashMMUplift_CostCenterStockCash, CashMtyCCY, SpotRate, CostFC, TotalAccruedInterestAES, CostSC, CostFC2, CostFC3, CashMMUplift_StockCode, CashMMUplift_Counterparty, CostSC2, Remark, AccruedInterest, ParcelID, KeyInDate, KeyInBy)
        End Sub

        ''' <summary>
        ''' CasePlacement is an Integer and p2 a Boolean, both forwarded after the table.
        ''' </summary>
        Public Sub UploadAllTypeCashBatchUpload(ByVal DTTrans As DataTable, ByVal CasePlacement As Integer, ByVal p2 As Boolean) Implements IProcessingService.UploadAllTypeCashBatchUpload
            Channel.UploadAllTypeCashBatchUpload(DTTrans, CasePlacement, p2)
        End Sub

        ''' <summary>
        ''' Sends the table and one Boolean.
        ''' </summary>
        Public Sub UploadAMLTOMS(ByVal dt As DataTable, ByVal p1 As Boolean) Implements IProcessingService.UploadAMLTOMS
            Channel.UploadAMLTOMS(dt, p1)
        End Sub

        ''' <summary>
        ''' Same shape as UploadPriceSCBVCAMTranProc.
        ''' </summary>
        Public Sub UploadCcySCBVCAMTranProc(ByVal Startdate As Date, ByVal p1 As String, ByVal p2 As String) Implements IProcessingService.UploadCcySCBVCAMTranProc
            Channel.UploadCcySCBVCAMTranProc(Startdate, p1, p2)
        End Sub

        ''' <summary>
        ''' p0 is an Integer placed before the date.
        ''' </summary>
        Public Sub UploadPriceDP(ByVal p0 As Integer, ByVal Startdate As Date, ByVal p2 As String, ByVal p3 As String) Implements IProcessingService.UploadPriceDP
            Channel.UploadPriceDP(p0, Startdate, p2, p3)
        End Sub

        ''' <summary>
        ''' Same shape as UploadCcySCBVCAMTranProc.
        ''' </summary>
        Public Sub UploadPriceSCBVCAMTranProc(ByVal Startdate As Date, ByVal p1 As String, ByVal p2 As String) Implements IProcessingService.UploadPriceSCBVCAMTranProc
            Channel.UploadPriceSCBVCAMTranProc(Startdate, p1, p2)
        End Sub

        ''' <summary>
        ''' Same parameter list as the other revaluation calls.
        ''' </summary>
        Public Sub UTFRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.UTFRevaluation
            Channel.UTFRevaluation(StockCycle, p1, Startdate, EndDate, Msg, FundGroup, StockCode)
        End Sub

        ''' <summary>
        ''' Thirteen arguments. p1, p2 and p3 are Integers after Cycle. StrMessage is the only ByRef
        ''' and sits fifth. ValueDate is the only Date, and CurRowFilter is a String passed last.
        ''' </summary>
        Public Sub UTFTranProcessing(ByVal Cycle As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByRef StrMessage As String, ByVal p5 As String, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal strcmbUTFProcessGrp As String, ByVal ValueDate As Date, ByVal strcmbFundCoID As String, ByVal CurRowFilter As String) Implements IProcessingService.UTFTranProcessing
            Channel.UTFTranProcessing(Cycle, p1, p2, p3, StrMessage, p5, TrnCode, FundCode, StockCode, strcmbUTFProcessGrp, ValueDate, strcmbFundCoID, CurRowFilter)
        End Sub

    End Class

End Namespace
