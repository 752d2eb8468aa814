' Stand-in for the UnitPricingService client of the RS_UnitPricing service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_UnitPricing

    Partial Public Class UnitPricingServiceClient
        Inherits ClientBase(Of IUnitPricingService)
        Implements IUnitPricingService

        ''' <summary>
        ''' The proxy is built only from the binding and address the caller passes, so no endpoint
        ''' configuration is read; every method below forwards through the Channel that ClientBase
        ''' creates from these two values.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            ' The caller owns this instance and must Close it, or Abort it after a fault, because
            ' once the underlying channel has faulted every further call through Channel throws.
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Returns nothing, so the caller learns of a failure only through an exception raised by
        ''' the channel call.
        ''' </summary>
        Public Sub AddMultiClass(ByVal qFundCode As String, ByVal BaseFundCode As String) Implements IUnitPricingService.AddMultiClass
            Channel.AddMultiClass(qFundCode, BaseFundCode)
        End Sub

        ''' <summary>
        ''' The whole typed table goes to the service in one call, and nothing comes back to say
        ''' which rows were accepted.
        ''' </summary>
        Public Sub AddUnitPricingInput(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable) Implements IUnitPricingService.AddUnitPricingInput
            Channel.AddUnitPricingInput(dt)
        End Sub

        ''' <summary>
        ''' Both dates are forwarded in the order ValDate then NewValDate; nothing here checks them,
        ''' so swapping them at a call site still compiles.
        ''' </summary>
        Public Sub ChangeUnitPricingValDate(ByVal qFundCode As String, ByVal ValDate As Date, ByVal NewValDate As Date) Implements IUnitPricingService.ChangeUnitPricingValDate
            Channel.ChangeUnitPricingValDate(qFundCode, ValDate, NewValDate)
        End Sub

        ''' <summary>
        ''' The service's Boolean is returned unchanged; a transport or service failure arrives as
        ''' an exception, never as False from this proxy.
        ''' </summary>
        Public Function CheckUPGenFlagForTA(ByVal ProcessDate As Date, ByVal UTFProcessGrp As String) As Boolean Implements IUnitPricingService.CheckUPGenFlagForTA
            Return Channel.CheckUPGenFlagForTA(ProcessDate, UTFProcessGrp)
        End Function

        ''' <summary>
        ''' Status and Message are ByRef, so whatever the channel call assigns to them reaches the
        ''' caller's variables alongside the Boolean result.
        ''' </summary>
        Public Function CreateMCCurUPTrn(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MultiClassFund As String, ByVal UnitRatio As String, ByRef Status As String, ByRef Message As String) As Boolean Implements IUnitPricingService.CreateMCCurUPTrn
            Return Channel.CreateMCCurUPTrn(qFundCode, ValDate, MultiClassFund, UnitRatio, Status, Message)
        End Function

        ''' <summary>
        ''' There are 35 positional parameters, 30 of them Double, and later fees follow JournalID
        ''' and Currency rather than sitting with the others; putting PerformanceFee in the
        ''' GSTPerformanceFee slot still compiles. Named arguments at the call site keep the order
        ''' straight.
        ''' </summary>
        Public Function CreatePaymentJournal(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MngFee As Double, ByVal MngRebate As Double, ByVal TrusteeFee As Double, ByVal Taxation As Double, ByVal AuditorFee As Double, ByVal CustodianFee As Double, ByVal BrokerageFee As Double, ByVal DistriInc As Double, ByVal BankCharges As Double, ByVal CDSTransfer As Double, ByVal OthCharges1 As Double, ByVal OthCharges2 As Double, ByVal LicenseFee As Double, ByVal GSTMngFee As Double, ByVal GSTTrusteeFee As Double, ByVal GSTAuditorFee As Double, ByVal GSTCustFee As Double, ByVal GSTBroFee As Double, ByVal GSTBankCharges As Double, ByVal GSTOtherCharges1 As Double, ByVal GSTOtherCharges2 As Double, ByVal GSTLicenseFee As Double, ByVal UTFlag As Integer, ByRef JournalID As String, ByVal PerformanceFee As Double, ByVal GSTPerformanceFee As Double, ByVal Currency As String, ByVal OthCharges3 As Double, ByVal AUMCharges1 As Double, ByVal AUMCharges2 As Double, ByVal GSTOtherCharges3 As Double, ByVal GSTAUMCharges1 As Double, ByVal GSTAUMCharges2 As Double) As Boolean Implements IUnitPricingService.CreatePaymentJournal
            ' Arguments pass through in the same order with no arithmetic, so no totals or tax
            ' amounts are worked out on this side; JournalID is ByRef and receives what the call
            ' assigns.
            Return Channel.CreatePaymentJournal(qFundCode, ValDate, MngFee, MngRebate, TrusteeFee, Taxation, AuditorFee, CustodianFee, BrokerageFee, DistriInc, BankCharges, CDSTransfer, OthCharges1, OthCharges2, LicenseFee, GSTMngFee, GSTTrusteeFee, GSTAuditorFee, GSTCustFee, GSTBroFee, GSTBankCharges, GSTOtherCharges1, GSTOtherCharges2, GSTLicenseFee, UTFlag, JournalID, PerformanceFee, GSTPerformanceFee, Currency, OthCharges3, AUMCharges1, AUMCharges2, GSTOtherCharges3, GSTAUMCharges1, GSTAUMCharges2)
        End Function

        ''' <summary>
        ''' MultiClassFund comes before ValDate here, while CreateMCCurUPTrn takes qFundCode first;
        ''' Status and Message come back through ByRef as they do there.
        ''' </summary>
        Public Function DeleteMCCurUPTrn(ByVal MultiClassFund As String, ByVal ValDate As Date, ByRef Status As String, ByRef Message As String) As Boolean Implements IUnitPricingService.DeleteMCCurUPTrn
            Return Channel.DeleteMCCurUPTrn(MultiClassFund, ValDate, Status, Message)
        End Function

        ''' <summary>
        ''' Keyed by BaseFundCode, whereas DeleteMCSDFByMultiClassFund is keyed by qFundCode; both
        ''' take one String, so calling the wrong one with the same code still compiles.
        ''' </summary>
        Public Function DeleteMCSDFByBaseFund(ByVal BaseFundCode As String) As Boolean Implements IUnitPricingService.DeleteMCSDFByBaseFund
            Return Channel.DeleteMCSDFByBaseFund(BaseFundCode)
        End Function

        ''' <summary>
        ''' The single String goes to the service as qFundCode; the Boolean result is passed back
        ''' unchanged.
        ''' </summary>
        Public Function DeleteMCSDFByMultiClassFund(ByVal qFundCode As String) As Boolean Implements IUnitPricingService.DeleteMCSDFByMultiClassFund
            Return Channel.DeleteMCSDFByMultiClassFund(qFundCode)
        End Function

        ''' <summary>
        ''' There are no arguments, so the scope of the deletion is decided entirely by the service;
        ''' nothing here limits it to one fund or date.
        ''' </summary>
        Public Function DeleteMultipleOpenStateUnitPricing() As Boolean Implements IUnitPricingService.DeleteMultipleOpenStateUnitPricing
            Return Channel.DeleteMultipleOpenStateUnitPricing()
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable, so callers read columns by name at run time, and a column
        ''' missing from the reply fails only when it is read.
        ''' </summary>
        Public Function GetDailyTBByRptGrp2(ByVal qFundCode As String, ByVal ValDate As Date, ByVal RptGrp As String) As DataTable Implements IUnitPricingService.GetDailyTBByRptGrp2
            Return Channel.GetDailyTBByRptGrp2(qFundCode, ValDate, RptGrp)
        End Function

        ''' <summary>
        ''' Returns the same typed table as GetMCCurUPTrn, GetUnitPricingByFundCodeByCloseFlagN and
        ''' GetUnitPricingTrnByDateByFund, so callers can treat the rows alike.
        ''' </summary>
        Public Function GetFeeFormula(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetFeeFormula
            Return Channel.GetFeeFormula(qFundCode, ValDate)
        End Function

        ''' <summary>
        ''' The event ID is a String key; GetFundIncomeDistEventByExDate returns the same table type
        ''' filtered by a Date instead.
        ''' </summary>
        Public Function GetFundIncomeDistEventByEventID(ByVal qEventID As String) As DsProGenUp.aaAAAFundIncomeDistEventDataTable Implements IUnitPricingService.GetFundIncomeDistEventByEventID
            Return Channel.GetFundIncomeDistEventByEventID(qEventID)
        End Function

        ''' <summary>
        ''' Only the date is passed, so a call can return rows for several funds.
        ''' </summary>
        Public Function GetFundIncomeDistEventByExDate(ByVal ExDate As Date) As DsProGenUp.aaAAAFundIncomeDistEventDataTable Implements IUnitPricingService.GetFundIncomeDistEventByExDate
            Return Channel.GetFundIncomeDistEventByExDate(ExDate)
        End Function

        ''' <summary>
        ''' Filters by fund code and valuation date and returns the shared BoAAAUPricingTrnDataTable
        ''' type.
        ''' </summary>
        Public Function GetMCCurUPTrn(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetMCCurUPTrn
            Return Channel.GetMCCurUPTrn(qFundCode, ValDate)
        End Function

        ''' <summary>
        ''' BaseFundCode comes first here, while the two lookups below take qFundCode first; all are
        ''' Strings, so a swapped order compiles.
        ''' </summary>
        Public Function GetMCSDFByBaseFund(ByVal BaseFundCode As String, ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable Implements IUnitPricingService.GetMCSDFByBaseFund
            Return Channel.GetMCSDFByBaseFund(BaseFundCode, qFundCode)
        End Function

        ''' <summary>
        ''' Same parameters and return type as GetMCSDFByMultiClassFund; the two differ only in
        ''' which service operation they call.
        ''' </summary>
        Public Function GetMCSDFByFundNBaseFund(ByVal qFundCode As String, ByVal BaseFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable Implements IUnitPricingService.GetMCSDFByFundNBaseFund
            Return Channel.GetMCSDFByFundNBaseFund(qFundCode, BaseFundCode)
        End Function

        ''' <summary>
        ''' qFundCode then BaseFundCode, forwarded unchanged.
        ''' </summary>
        Public Function GetMCSDFByMultiClassFund(ByVal qFundCode As String, ByVal BaseFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable Implements IUnitPricingService.GetMCSDFByMultiClassFund
            Return Channel.GetMCSDFByMultiClassFund(qFundCode, BaseFundCode)
        End Function

        ''' <summary>
        ''' Returns a typed table specific to this operation, filtered by fund and date.
        ''' </summary>
        Public Function GetMultiClassFundMCRSum(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.pBoAAAUPricingTrnGetMCRSumDataTable Implements IUnitPricingService.GetMultiClassFundMCRSum
            Return Channel.GetMultiClassFundMCRSum(qFundCode, ValDate)
        End Function

        ''' <summary>
        ''' Nine filters are forwarded unchecked: CloseFlagList is a single String, and the three
        ''' Integer arguments have no range check here.
        ''' </summary>
        Public Function GetMultiClassUnitPricingTrn(ByVal Currency As String, ByVal CloseFlagList As String, ByVal IsCompany As Boolean, ByVal ValDate As Date, ByVal Cycle As Integer, ByVal Foreign As String, ByVal LastPrice As Integer, ByVal FromMethod As Integer, ByVal ToMethod As Integer) As DsProGenUp.pBoAAAUPricingTrnSelectMultiClassUPDataTable Implements IUnitPricingService.GetMultiClassUnitPricingTrn
            Return Channel.GetMultiClassUnitPricingTrn(Currency, CloseFlagList, IsCompany, ValDate, Cycle, Foreign, LastPrice, FromMethod, ToMethod)
        End Function

        ''' <summary>
        ''' IsLastPrice is ByRef and is the only argument, so the caller's variable can be changed
        ''' by the value the channel call assigns.
        ''' </summary>
        Public Function GetMultipleOpenStateUnitPricingList(ByRef IsLastPrice As Boolean) As DsProGenUp.pBoAAAUPricingTrnSelectOpenStateCountDataTable Implements IUnitPricingService.GetMultipleOpenStateUnitPricingList
            Return Channel.GetMultipleOpenStateUnitPricingList(IsLastPrice)
        End Function

        ''' <summary>
        ''' Untyped result, so columns are read by name as in GetDailyTBByRptGrp2.
        ''' </summary>
        Public Function GetRebateList(ByVal qFundCode As String, ByVal ValDate As Date) As DataTable Implements IUnitPricingService.GetRebateList
            Return Channel.GetRebateList(qFundCode, ValDate)
        End Function

        ''' <summary>
        ''' SettleDate is a String here, not a Date, so the text is forwarded without parsing and
        ''' its format is whatever the caller builds.
        ''' </summary>
        Public Function GetSettlementTrnByFundNDate(ByVal qFundCode As String, ByVal SettleDate As String, ByVal SelectType As Integer) As DsProGenUp.spChangeSettlementDateDataTable Implements IUnitPricingService.GetSettlementTrnByFundNDate
            Return Channel.GetSettlementTrnByFundNDate(qFundCode, SettleDate, SelectType)
        End Function

        ''' <summary>
        ''' As a Sub with eight ByRef Doubles, its results reach the caller only through those
        ''' variables, and ValDate is passed as text.
        ''' </summary>
        Public Sub GetSpecialRebateCalculator(ByVal qFundCode As String, ByVal ValDate As String, ByVal Ovr As String, ByRef FeeRebateAccrFC As Double, ByRef FeeRebateAccrSC As Double, ByRef TodayRebateFC As Double, ByRef TodayRebateSC As Double, ByRef MngFeeRebateCFFC As Double, ByRef MngFeeRebateCFSC As Double, ByRef TExchgRate As Double, ByRef LExchgRate As Double) Implements IUnitPricingService.GetSpecialRebateCalculator
            Channel.GetSpecialRebateCalculator(qFundCode, ValDate, Ovr, FeeRebateAccrFC, FeeRebateAccrSC, TodayRebateFC, TodayRebateSC, MngFeeRebateCFFC, MngFeeRebateCFSC, TExchgRate, LExchgRate)
        End Sub

        ''' <summary>
        ''' ValDate is a String, forwarded without conversion.
        ''' </summary>
        Public Function GetUnitPriceCheckByDate(ByVal ValDate As String) As DsProGenUp.sp_UnitPriceCheckDataTable Implements IUnitPricingService.GetUnitPriceCheckByDate
            Return Channel.GetUnitPriceCheckByDate(ValDate)
        End Function

        ''' <summary>
        ''' Only the fund code is passed; the close-flag filter is fixed by the service operation,
        ''' not chosen by the caller.
        ''' </summary>
        Public Function GetUnitPricingByFundCodeByCloseFlagN(ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetUnitPricingByFundCodeByCloseFlagN
            Return Channel.GetUnitPricingByFundCodeByCloseFlagN(qFundCode)
        End Function

        ''' <summary>
        ''' GLFilter and AllGL are both forwarded, and how they combine is decided by the service.
        ''' </summary>
        Public Function GetUnitPricingCFDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal GLFilter As String, ByVal AllGL As Boolean) As DataTable Implements IUnitPricingService.GetUnitPricingCFDetail
            Return Channel.GetUnitPricingCFDetail(ValDate, qFundCode, GLFilter, AllGL)
        End Function

        ''' <summary>
        ''' UTFlag is a String here but an Integer in CreatePaymentJournal, so values cannot be
        ''' passed between the two without conversion.
        ''' </summary>
        Public Function GetUnitPricingFundByDate(ByVal ValDate As Date, ByVal Currency As String, ByVal Cycle As Integer, ByVal CloseFlagList As String, ByVal LastPrice As Integer, ByVal Foreign As String, ByVal UTFlag As String) As DsProGenUp.pBoAAAUPricingTrnSelectFundUPListByDateDataTable Implements IUnitPricingService.GetUnitPricingFundByDate
            Return Channel.GetUnitPricingFundByDate(ValDate, Currency, Cycle, CloseFlagList, LastPrice, Foreign, UTFlag)
        End Function

        ''' <summary>
        ''' Date-only filter over the input transaction table.
        ''' </summary>
        Public Function GetUnitPricingInputTrnByDate(ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingInputTrnDataTable Implements IUnitPricingService.GetUnitPricingInputTrnByDate
            Return Channel.GetUnitPricingInputTrnByDate(ValDate)
        End Function

        ''' <summary>
        ''' Takes both a valuation and a settlement date, with the fund code first.
        ''' </summary>
        Public Function GetUnitPricingInputTrnByFundValNSettleDate(ByVal qFundCode As String, ByVal ValDate As Date, ByVal SettleDate As Date) As DsProGenUp.BoAAAUPricingInputTrnDataTable Implements IUnitPricingService.GetUnitPricingInputTrnByFundValNSettleDate
            Return Channel.GetUnitPricingInputTrnByFundValNSettleDate(qFundCode, ValDate, SettleDate)
        End Function

        ''' <summary>
        ''' ValDate comes before qFundCode here, the reverse of the order in
        ''' GetUnitPricingInputTrnByFundValNSettleDate.
        ''' </summary>
        Public Function GetUnitPricingInputTrnLimitByFundByDate(ByVal ValDate As Date, ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable Implements IUnitPricingService.GetUnitPricingInputTrnLimitByFundByDate
            Return Channel.GetUnitPricingInputTrnLimitByFundByDate(ValDate, qFundCode)
        End Function

        ''' <summary>
        ''' Untyped result filtered by date, fund and AssetClass.
        ''' </summary>
        Public Function GetUnitPricingInvDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal AssetClass As String) As DataTable Implements IUnitPricingService.GetUnitPricingInvDetail
            Return Channel.GetUnitPricingInvDetail(ValDate, qFundCode, AssetClass)
        End Function

        ''' <summary>
        ''' Same leading parameters as GetUnitPricingInvDetail, with BaseFundCurrency and
        ''' MultiClassFund added at the end.
        ''' </summary>
        Public Function GetUnitPricingInvDetailMC(ByVal ValDate As Date, ByVal qFundCode As String, ByVal AssetClass As String, ByVal BaseFundCurrency As String, ByVal MultiClassFund As String) As DataTable Implements IUnitPricingService.GetUnitPricingInvDetailMC
            Return Channel.GetUnitPricingInvDetailMC(ValDate, qFundCode, AssetClass, BaseFundCurrency, MultiClassFund)
        End Function

        ''' <summary>
        ''' Same as GetUnitPricingCFDetail, with MultiClassFund added last.
        ''' </summary>
        Public Function GetUnitPricingMCCFDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal GLFilter As String, ByVal AllGL As Boolean, ByVal MultiClassFund As String) As DataTable Implements IUnitPricingService.GetUnitPricingMCCFDetail
            Return Channel.GetUnitPricingMCCFDetail(ValDate, qFundCode, GLFilter, AllGL, MultiClassFund)
        End Function

        ''' <summary>
        ''' Takes a single CloseFlag and a StateList String, both forwarded as text.
        ''' </summary>
        Public Function GetUnitPricingTrnByCompanyByState(ByVal qFundCode As String, ByVal CloseFlag As String, ByVal IsCompany As Boolean, ByVal ValDate As Date, ByVal Cycle As Integer, ByVal Foreign As String, ByVal StateList As String, ByVal UTFlag As String) As DsProGenUp.pBoAAAUPricingTrnSelectByCompanyByStateDataTable Implements IUnitPricingService.GetUnitPricingTrnByCompanyByState
            Return Channel.GetUnitPricingTrnByCompanyByState(qFundCode, CloseFlag, IsCompany, ValDate, Cycle, Foreign, StateList, UTFlag)
        End Function

        ''' <summary>
        ''' qFundCode then ValDate, returning the shared BoAAAUPricingTrnDataTable type.
        ''' </summary>
        Public Function GetUnitPricingTrnByDateByFund(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetUnitPricingTrnByDateByFund
            Return Channel.GetUnitPricingTrnByDateByFund(qFundCode, ValDate)
        End Function

        ''' <summary>
        ''' FileType is a free String and is forwarded unchecked.
        ''' </summary>
        Public Function GetUnitPricingtrnByDateNFile(ByVal ValDate As Date, ByVal FileType As String) As DsProGenUp.sp_RptUPricingTrnSelectByDateDataTable Implements IUnitPricingService.GetUnitPricingtrnByDateNFile
            Return Channel.GetUnitPricingtrnByDateNFile(ValDate, FileType)
        End Function

        ''' <summary>
        ''' Filtered by valuation date only.
        ''' </summary>
        Public Function GetUnitPricingTrnByValDateWithFund(ByVal ValDate As Date) As DsProGenUp.spRptPriceStandeeDataTable Implements IUnitPricingService.GetUnitPricingTrnByValDateWithFund
            Return Channel.GetUnitPricingTrnByValDateWithFund(ValDate)
        End Function

        ''' <summary>
        ''' ValDate comes first, and the result is untyped.
        ''' </summary>
        Public Function GetUnSettleByFundCode(ByVal ValDate As Date, ByVal qFundCode As String) As DataTable Implements IUnitPricingService.GetUnSettleByFundCode
            Return Channel.GetUnSettleByFundCode(ValDate, qFundCode)
        End Function

        ''' <summary>
        ''' Only the fund code is passed, so the date range of the prices returned is set by the
        ''' service.
        ''' </summary>
        Public Function GetUPFundPrices(ByVal qFundCode As String) As DsProGenUp.pBoAAAUPricingTrnGetFundPricesDataTable Implements IUnitPricingService.GetUPFundPrices
            Return Channel.GetUPFundPrices(qFundCode)
        End Function

        ''' <summary>
        ''' Keyed by JournalGrp; UpdateUPJournal accepts the same table type.
        ''' </summary>
        Public Function GetUPJournalSdfByJournalGrp(ByVal JournalGrp As String) As DsProGenUp.BoAAAUPricingJournalSdfDataTable Implements IUnitPricingService.GetUPJournalSdfByJournalGrp
            Return Channel.GetUPJournalSdfByJournalGrp(JournalGrp)
        End Function

        ''' <summary>
        ''' Untyped result, even though it is keyed like GetUnitPricingTrnByDateByFund.
        ''' </summary>
        Public Function GetUPricingTrnExtByDateByFund(ByVal qFundCode As String, ByVal ValDate As Date) As DataTable Implements IUnitPricingService.GetUPricingTrnExtByDateByFund
            Return Channel.GetUPricingTrnExtByDateByFund(qFundCode, ValDate)
        End Function

        ''' <summary>
        ''' Returns the same switch table type that UpdateUnitPricingSwtichTrn and
        ''' UpdateUPricingSwitchTrn accept.
        ''' </summary>
        Public Function GetUPSwitchTrn(ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingSwitchTrnDataTable Implements IUnitPricingService.GetUPSwitchTrn
            Return Channel.GetUPSwitchTrn(ValDate)
        End Function

        ''' <summary>
        ''' Three String fund codes follow the date, so their order must match FundFrom, FundTo,
        ''' RefFundCode.
        ''' </summary>
        Public Function GetUPSwithcTrnByFundNDate(ByVal ValDate As Date, ByVal FundFrom As String, ByVal FundTo As String, ByVal RefFundCode As String) As DsProGenUp.BoAAAUPricingSwitchTrnDataTable Implements IUnitPricingService.GetUPSwithcTrnByFundNDate
            Return Channel.GetUPSwithcTrnByFundNDate(ValDate, FundFrom, FundTo, RefFundCode)
        End Function

        ''' <summary>
        ''' ErrCode and ErrMessage come back through ByRef; IsGenerate and Flag are adjacent
        ''' Booleans, so swapping them compiles, and ValDate is passed as text.
        ''' </summary>
        Public Function ProcessUnitPricing(ByVal qFundCode As String, ByVal ValDate As String, ByRef ErrCode As String, ByRef ErrMessage As String, ByVal IsGenerate As Boolean, ByVal Flag As Boolean) As Boolean Implements IUnitPricingService.ProcessUnitPricing
            Return Channel.ProcessUnitPricing(qFundCode, ValDate, ErrCode, ErrMessage, IsGenerate, Flag)
        End Function

        ''' <summary>
        ''' Returns nothing; any outcome reaches the caller only through ErrorCode, and the list
        ''' separators inside ValDateList and FundList are not checked here.
        ''' </summary>
        Public Sub ReOpenUnitPricing(ByVal ValDateList As String, ByVal FundList As String, ByRef ErrorCode As String) Implements IUnitPricingService.ReOpenUnitPricing
            Channel.ReOpenUnitPricing(ValDateList, FundList, ErrorCode)
        End Sub

        ''' <summary>
        ''' The table and the three values are forwarded together; the Boolean result comes straight
        ''' from the service.
        ''' </summary>
        Public Function UPChangeSettleDate(ByVal dt As DsProGenUp.spChangeSettlementDateDataTable, ByVal Settled As Boolean, ByVal Checked As Boolean, ByVal SettleDate As Date) As Boolean Implements IUnitPricingService.UPChangeSettleDate
            Return Channel.UPChangeSettleDate(dt, Settled, Checked, SettleDate)
        End Function

        ''' <summary>
        ''' A Sub on the same table type that UpdateUnitPricingInputTrn sends and gets a String back
        ''' for.
        ''' </summary>
        Public Sub UpdateBoAAAUPricingInputTrn(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable) Implements IUnitPricingService.UpdateBoAAAUPricingInputTrn
            Channel.UpdateBoAAAUPricingInputTrn(dt)
        End Sub

        ''' <summary>
        ''' Returns nothing, while UpdateUnitPricingInputTrnLimit sends the same table type and
        ''' returns a String.
        ''' </summary>
        Public Sub UpdateBoAAAUPricingInputTrnLimit(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable) Implements IUnitPricingService.UpdateBoAAAUPricingInputTrnLimit
            Channel.UpdateBoAAAUPricingInputTrnLimit(dt)
        End Sub

        ''' <summary>
        ''' The rates are Strings, not numbers, so they are forwarded as text with no numeric check.
        ''' </summary>
        Public Sub UpdateFeeFormula(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MngFeeRate As String, ByVal TrusteeFeeRate As String, ByVal CustodianFeeRate As String, ByVal BrokerageFeeRate As String, ByVal OthCharges1Rate As String, ByVal LicenseFeeRate As String, ByVal AUMCharges1Rate As String, ByVal AUMCharges2Rate As String) Implements IUnitPricingService.UpdateFeeFormula
            Channel.UpdateFeeFormula(qFundCode, ValDate, MngFeeRate, TrusteeFeeRate, CustodianFeeRate, BrokerageFeeRate, OthCharges1Rate, LicenseFeeRate, AUMCharges1Rate, AUMCharges2Rate)
        End Sub

        ''' <summary>
        ''' Sends the typed event table; no result is returned.
        ''' </summary>
        Public Sub UpdateFundIncomeDistEvent(ByVal dt As DsProGenUp.aaAAAFundIncomeDistEventDataTable) Implements IUnitPricingService.UpdateFundIncomeDistEvent
            Channel.UpdateFundIncomeDistEvent(dt)
        End Sub

        ''' <summary>
        ''' Sends the table type returned by the GetMCSDF lookups; nothing comes back.
        ''' </summary>
        Public Sub UpdateMultiClassCALSAVO(ByVal dt As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable) Implements IUnitPricingService.UpdateMultiClassCALSAVO
            Channel.UpdateMultiClassCALSAVO(dt)
        End Sub

        ''' <summary>
        ''' Returns the service's String unchanged.
        ''' </summary>
        Public Function UpdateUnitPricingInputTrn(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable) As String Implements IUnitPricingService.UpdateUnitPricingInputTrn
            Return Channel.UpdateUnitPricingInputTrn(dt)
        End Function

        ''' <summary>
        ''' Same pattern as UpdateUnitPricingInputTrn for the limit table.
        ''' </summary>
        Public Function UpdateUnitPricingInputTrnLimit(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable) As String Implements IUnitPricingService.UpdateUnitPricingInputTrnLimit
            Return Channel.UpdateUnitPricingInputTrnLimit(dt)
        End Function

        ''' <summary>
        ''' A Sub, while UpdateUPricingSwitchTrn sends the same table type and returns a Boolean.
        ''' </summary>
        Public Sub UpdateUnitPricingSwtichTrn(ByVal dt As DsProGenUp.BoAAAUPricingSwitchTrnDataTable) Implements IUnitPricingService.UpdateUnitPricingSwtichTrn
            Channel.UpdateUnitPricingSwtichTrn(dt)
        End Sub

        ''' <summary>
        ''' FieldName, Value and Condition go to the service verbatim; nothing here checks them or
        ''' IsNumeric.
        ''' </summary>
        Public Sub UpdateUnitPricingTrnByDateByFundDynamic(ByVal FieldName As String, ByVal Value As String, ByVal qFundCode As String, ByVal ValDate As Date, ByVal IsNumeric As Boolean, ByVal Condition As String) Implements IUnitPricingService.UpdateUnitPricingTrnByDateByFundDynamic
            Channel.UpdateUnitPricingTrnByDateByFundDynamic(FieldName, Value, qFundCode, ValDate, IsNumeric, Condition)
        End Sub

        ''' <summary>
        ''' Returns the service's Boolean for the journal table.
        ''' </summary>
        Public Function UpdateUPJournal(ByVal dt As DsProGenUp.BoAAAUPricingJournalSdfDataTable) As Boolean Implements IUnitPricingService.UpdateUPJournal
            Return Channel.UpdateUPJournal(dt)
        End Function

        ''' <summary>
        ''' The Boolean result comes straight from the service.
        ''' </summary>
        Public Function UpdateUPricingSwitchTrn(ByVal dt As DsProGenUp.BoAAAUPricingSwitchTrnDataTable) As Boolean Implements IUnitPricingService.UpdateUPricingSwitchTrn
            Return Channel.UpdateUPricingSwitchTrn(dt)
        End Function

        ''' <summary>
        ''' Five numeric values pass ByVal; ErrLog and ErrMessage are ByRef and receive what the
        ''' call assigns.
        ''' </summary>
        Public Function UpdDormantUnitPricing(ByVal ValDate As Date, ByVal qFundCode As String, ByVal BuyPrice As Double, ByVal NAV As Double, ByVal LastPrice As Double, ByVal TotalUnits As Double, ByVal DistriStatus As String, ByRef ErrLog As String, ByRef ErrMessage As String) As Boolean Implements IUnitPricingService.UpdDormantUnitPricing
            Return Channel.UpdDormantUnitPricing(ValDate, qFundCode, BuyPrice, NAV, LastPrice, TotalUnits, DistriStatus, ErrLog, ErrMessage)
        End Function

        ''' <summary>
        ''' No arguments; the String returned by the service is passed back unchanged.
        ''' </summary>
        Public Function UPSeniorManager() As String Implements IUnitPricingService.UPSeniorManager
            Return Channel.UPSeniorManager()
        End Function

    End Class

End Namespace
