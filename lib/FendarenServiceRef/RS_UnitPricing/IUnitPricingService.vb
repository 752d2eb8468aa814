' Stand-in for the UnitPricingService service contract of the RS_UnitPricing service reference.
Imports System.ServiceModel

Namespace RS_UnitPricing

    <ServiceContract()>
    Partial Public Interface IUnitPricingService
        ''' <summary>
        ''' A Sub without IsOneWay is still request-reply, so the caller blocks until the service
        ''' finishes and receives any fault it raises.
        ''' </summary>
        <OperationContract()>
        Sub AddMultiClass(ByVal qFundCode As String, ByVal BaseFundCode As String)
        ''' <summary>
        ''' Sends a whole typed table; WCF serializes the DataTable together with its schema, so
        ''' client and service must agree on that table's columns.
        ''' </summary>
        <OperationContract()>
        Sub AddUnitPricingInput(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable)
        ''' <summary>
        ''' Takes both the current and the new date, so the caller must know the existing ValDate of
        ''' the fund.
        ''' </summary>
        <OperationContract()>
        Sub ChangeUnitPricingValDate(ByVal qFundCode As String, ByVal ValDate As Date, ByVal NewValDate As Date)
        ''' <summary>
        ''' Both inputs are plain values; the only result is the Boolean.
        ''' </summary>
        <OperationContract()>
        Function CheckUPGenFlagForTA(ByVal ProcessDate As Date, ByVal UTFProcessGrp As String) As Boolean
        ''' <summary>
        ''' UnitRatio travels as a String even though the MCR sum table holds it as Decimal. Status
        ''' and Message are ByRef and return in the reply alongside the Boolean.
        ''' </summary>
        <OperationContract()>
        Function CreateMCCurUPTrn(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MultiClassFund As String, ByVal UnitRatio As String, ByRef Status As String, ByRef Message As String) As Boolean
        ''' <summary>
        ''' Parameters are positional and mostly Double. JournalID is ByRef and sits between UTFlag
        ''' and PerformanceFee, so calls must follow the declared order exactly, including the
        ''' trailing fee and GST arguments.
        ''' </summary>
        <OperationContract()>
        Function CreatePaymentJournal(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MngFee As Double, ByVal MngRebate As Double, ByVal TrusteeFee As Double, ByVal Taxation As Double, ByVal AuditorFee As Double, ByVal CustodianFee As Double, ByVal BrokerageFee As Double, ByVal DistriInc As Double, ByVal BankCharges As Double, ByVal CDSTransfer As Double, ByVal OthCharges1 As Double, ByVal OthCharges2 As Double, ByVal LicenseFee As Double, ByVal GSTMngFee As Double, ByVal GSTTrusteeFee As Double, ByVal GSTAuditorFee As Double, ByVal GSTCustFee As Double, ByVal GSTBroFee As Double, ByVal GSTBankCharges As Double, ByVal GSTOtherCharges1 As Double, ByVal GSTOtherCharges2 As Double, ByVal GSTLicenseFee As Double, ByVal UTFlag As Integer, ByRef JournalID As String, ByVal PerformanceFee As Double, ByVal GSTPerformanceFee As Double, ByVal Currency As String, ByVal OthCharges3 As Double, ByVal AUMCharges1 As Double, ByVal AUMCharges2 As Double, ByVal GSTOtherCharges3 As Double, ByVal GSTAUMCharges1 As Double, ByVal GSTAUMCharges2 As Double) As Boolean
        ''' <summary>
        ''' Status and Message come back ByRef, mirroring CreateMCCurUPTrn.
        ''' </summary>
        <OperationContract()>
        Function DeleteMCCurUPTrn(ByVal MultiClassFund As String, ByVal ValDate As Date, ByRef Status As String, ByRef Message As String) As Boolean
        <OperationContract()>
        Function DeleteMCSDFByBaseFund(ByVal BaseFundCode As String) As Boolean
        <OperationContract()>
        Function DeleteMCSDFByMultiClassFund(ByVal qFundCode As String) As Boolean
        ''' <summary>
        ''' Takes no parameters, so whatever it deletes is chosen entirely by the service.
        ''' </summary>
        <OperationContract()>
        Function DeleteMultipleOpenStateUnitPricing() As Boolean
        ''' <summary>
        ''' Returns an untyped DataTable; WCF serializes it only if the service gives it a
        ''' TableName, and the client learns its columns only at run time.
        ''' </summary>
        <OperationContract()>
        Function GetDailyTBByRptGrp2(ByVal qFundCode As String, ByVal ValDate As Date, ByVal RptGrp As String) As DataTable
        <OperationContract()>
        Function GetFeeFormula(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable
        <OperationContract()>
        Function GetFundIncomeDistEventByEventID(ByVal qEventID As String) As DsProGenUp.aaAAAFundIncomeDistEventDataTable
        <OperationContract()>
        Function GetFundIncomeDistEventByExDate(ByVal ExDate As Date) As DsProGenUp.aaAAAFundIncomeDistEventDataTable
        <OperationContract()>
        Function GetMCCurUPTrn(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable
        <OperationContract()>
        Function GetMCSDFByBaseFund(ByVal BaseFundCode As String, ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
        <OperationContract()>
        Function GetMCSDFByFundNBaseFund(ByVal qFundCode As String, ByVal BaseFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
        <OperationContract()>
        Function GetMCSDFByMultiClassFund(ByVal qFundCode As String, ByVal BaseFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
        ''' <summary>
        ''' Returns rows of qFundCode, qValDate and Decimal UnitRatio.
        ''' </summary>
        <OperationContract()>
        Function GetMultiClassFundMCRSum(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.pBoAAAUPricingTrnGetMCRSumDataTable
        ''' <summary>
        ''' Nine positional arguments; CloseFlagList travels as a single String, and the result rows
        ''' carry only code, date and CloseFlag.
        ''' </summary>
        <OperationContract()>
        Function GetMultiClassUnitPricingTrn(ByVal Currency As String, ByVal CloseFlagList As String, ByVal IsCompany As Boolean, ByVal ValDate As Date, ByVal Cycle As Integer, ByVal Foreign As String, ByVal LastPrice As Integer, ByVal FromMethod As Integer, ByVal ToMethod As Integer) As DsProGenUp.pBoAAAUPricingTrnSelectMultiClassUPDataTable
        ''' <summary>
        ''' IsLastPrice is ByRef, so its value travels both ways with the request and the reply.
        ''' </summary>
        <OperationContract()>
        Function GetMultipleOpenStateUnitPricingList(ByRef IsLastPrice As Boolean) As DsProGenUp.pBoAAAUPricingTrnSelectOpenStateCountDataTable
        <OperationContract()>
        Function GetRebateList(ByVal qFundCode As String, ByVal ValDate As Date) As DataTable
        ''' <summary>
        ''' SettleDate goes out as a String, while the returned table's SettleDate column is
        ''' DateTime.
        ''' </summary>
        <OperationContract()>
        Function GetSettlementTrnByFundNDate(ByVal qFundCode As String, ByVal SettleDate As String, ByVal SelectType As Integer) As DsProGenUp.spChangeSettlementDateDataTable
        ''' <summary>
        ''' A Sub whose eight Double outputs all return ByRef in the reply; ValDate and Ovr are
        ''' Strings.
        ''' </summary>
        <OperationContract()>
        Sub GetSpecialRebateCalculator(ByVal qFundCode As String, ByVal ValDate As String, ByVal Ovr As String, ByRef FeeRebateAccrFC As Double, ByRef FeeRebateAccrSC As Double, ByRef TodayRebateFC As Double, ByRef TodayRebateSC As Double, ByRef MngFeeRebateCFFC As Double, ByRef MngFeeRebateCFSC As Double, ByRef TExchgRate As Double, ByRef LExchgRate As Double)
        ''' <summary>
        ''' ValDate is a String here, unlike most operations, which take a Date.
        ''' </summary>
        <OperationContract()>
        Function GetUnitPriceCheckByDate(ByVal ValDate As String) As DsProGenUp.sp_UnitPriceCheckDataTable
        <OperationContract()>
        Function GetUnitPricingByFundCodeByCloseFlagN(ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingTrnDataTable
        <OperationContract()>
        Function GetUnitPricingCFDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal GLFilter As String, ByVal AllGL As Boolean) As DataTable
        ''' <summary>
        ''' Result rows carry qFundCode, qValDate and CloseFlag; Cycle and LastPrice are Integers,
        ''' while UTFlag, Foreign and CloseFlagList are Strings.
        ''' </summary>
        <OperationContract()>
        Function GetUnitPricingFundByDate(ByVal ValDate As Date, ByVal Currency As String, ByVal Cycle As Integer, ByVal CloseFlagList As String, ByVal LastPrice As Integer, ByVal Foreign As String, ByVal UTFlag As String) As DsProGenUp.pBoAAAUPricingTrnSelectFundUPListByDateDataTable
        <OperationContract()>
        Function GetUnitPricingInputTrnByDate(ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingInputTrnDataTable
        <OperationContract()>
        Function GetUnitPricingInputTrnByFundValNSettleDate(ByVal qFundCode As String, ByVal ValDate As Date, ByVal SettleDate As Date) As DsProGenUp.BoAAAUPricingInputTrnDataTable
        <OperationContract()>
        Function GetUnitPricingInputTrnLimitByFundByDate(ByVal ValDate As Date, ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable
        <OperationContract()>
        Function GetUnitPricingInvDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal AssetClass As String) As DataTable
        <OperationContract()>
        Function GetUnitPricingInvDetailMC(ByVal ValDate As Date, ByVal qFundCode As String, ByVal AssetClass As String, ByVal BaseFundCurrency As String, ByVal MultiClassFund As String) As DataTable
        <OperationContract()>
        Function GetUnitPricingMCCFDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal GLFilter As String, ByVal AllGL As Boolean, ByVal MultiClassFund As String) As DataTable
        ''' <summary>
        ''' StateList and CloseFlag are Strings; the result table has the three-column CloseFlag
        ''' layout.
        ''' </summary>
        <OperationContract()>
        Function GetUnitPricingTrnByCompanyByState(ByVal qFundCode As String, ByVal CloseFlag As String, ByVal IsCompany As Boolean, ByVal ValDate As Date, ByVal Cycle As Integer, ByVal Foreign As String, ByVal StateList As String, ByVal UTFlag As String) As DsProGenUp.pBoAAAUPricingTrnSelectByCompanyByStateDataTable
        <OperationContract()>
        Function GetUnitPricingTrnByDateByFund(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable
        ''' <summary>
        ''' Returns the ten-column report table; FileType is a free String.
        ''' </summary>
        <OperationContract()>
        Function GetUnitPricingtrnByDateNFile(ByVal ValDate As Date, ByVal FileType As String) As DsProGenUp.sp_RptUPricingTrnSelectByDateDataTable
        ''' <summary>
        ''' Returns the seven-column table with FundSortIndex and UnitCreationMethod for one
        ''' ValDate.
        ''' </summary>
        <OperationContract()>
        Function GetUnitPricingTrnByValDateWithFund(ByVal ValDate As Date) As DsProGenUp.spRptPriceStandeeDataTable
        <OperationContract()>
        Function GetUnSettleByFundCode(ByVal ValDate As Date, ByVal qFundCode As String) As DataTable
        ''' <summary>
        ''' Takes only a fund code; the result holds BuyPrice, SellPrice and NAV per qValDate.
        ''' </summary>
        <OperationContract()>
        Function GetUPFundPrices(ByVal qFundCode As String) As DsProGenUp.pBoAAAUPricingTrnGetFundPricesDataTable
        <OperationContract()>
        Function GetUPJournalSdfByJournalGrp(ByVal JournalGrp As String) As DsProGenUp.BoAAAUPricingJournalSdfDataTable
        <OperationContract()>
        Function GetUPricingTrnExtByDateByFund(ByVal qFundCode As String, ByVal ValDate As Date) As DataTable
        <OperationContract()>
        Function GetUPSwitchTrn(ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingSwitchTrnDataTable
        <OperationContract()>
        Function GetUPSwithcTrnByFundNDate(ByVal ValDate As Date, ByVal FundFrom As String, ByVal FundTo As String, ByVal RefFundCode As String) As DsProGenUp.BoAAAUPricingSwitchTrnDataTable
        ''' <summary>
        ''' ValDate is a String; ErrCode and ErrMessage return ByRef alongside the Boolean, and
        ''' IsGenerate and Flag are separate switches.
        ''' </summary>
        <OperationContract()>
        Function ProcessUnitPricing(ByVal qFundCode As String, ByVal ValDate As String, ByRef ErrCode As String, ByRef ErrMessage As String, ByVal IsGenerate As Boolean, ByVal Flag As Boolean) As Boolean
        ''' <summary>
        ''' Dates and funds are passed as single list Strings, and ErrorCode is the only value
        ''' returned, ByRef.
        ''' </summary>
        <OperationContract()>
        Sub ReOpenUnitPricing(ByVal ValDateList As String, ByVal FundList As String, ByRef ErrorCode As String)
        ''' <summary>
        ''' Takes a settlement table plus a separate SettleDate and two Boolean options.
        ''' </summary>
        <OperationContract()>
        Function UPChangeSettleDate(ByVal dt As DsProGenUp.spChangeSettlementDateDataTable, ByVal Settled As Boolean, ByVal Checked As Boolean, ByVal SettleDate As Date) As Boolean
        <OperationContract()>
        Sub UpdateBoAAAUPricingInputTrn(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable)
        <OperationContract()>
        Sub UpdateBoAAAUPricingInputTrnLimit(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable)
        ''' <summary>
        ''' All eight rates travel as Strings, not numbers.
        ''' </summary>
        <OperationContract()>
        Sub UpdateFeeFormula(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MngFeeRate As String, ByVal TrusteeFeeRate As String, ByVal CustodianFeeRate As String, ByVal BrokerageFeeRate As String, ByVal OthCharges1Rate As String, ByVal LicenseFeeRate As String, ByVal AUMCharges1Rate As String, ByVal AUMCharges2Rate As String)
        <OperationContract()>
        Sub UpdateFundIncomeDistEvent(ByVal dt As DsProGenUp.aaAAAFundIncomeDistEventDataTable)
        <OperationContract()>
        Sub UpdateMultiClassCALSAVO(ByVal dt As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable)
        <OperationContract()>
        Function UpdateUnitPricingInputTrn(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable) As String
        <OperationContract()>
        Function UpdateUnitPricingInputTrnLimit(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable) As String
        <OperationContract()>
        Sub UpdateUnitPricingSwtichTrn(ByVal dt As DsProGenUp.BoAAAUPricingSwitchTrnDataTable)
        ''' <summary>
        ''' The field name, its value and a condition all travel as Strings, and IsNumeric is the
        ''' only type information sent with Value.
        ''' </summary>
        <OperationContract()>
        Sub UpdateUnitPricingTrnByDateByFundDynamic(ByVal FieldName As String, ByVal Value As String, ByVal qFundCode As String, ByVal ValDate As Date, ByVal IsNumeric As Boolean, ByVal Condition As String)
        <OperationContract()>
        Function UpdateUPJournal(ByVal dt As DsProGenUp.BoAAAUPricingJournalSdfDataTable) As Boolean
        <OperationContract()>
        Function UpdateUPricingSwitchTrn(ByVal dt As DsProGenUp.BoAAAUPricingSwitchTrnDataTable) As Boolean
        ''' <summary>
        ''' Prices and units are Double here, while the typed tables hold them as Decimal; ErrLog
        ''' and ErrMessage return ByRef.
        ''' </summary>
        <OperationContract()>
        Function UpdDormantUnitPricing(ByVal ValDate As Date, ByVal qFundCode As String, ByVal BuyPrice As Double, ByVal NAV As Double, ByVal LastPrice As Double, ByVal TotalUnits As Double, ByVal DistriStatus As String, ByRef ErrLog As String, ByRef ErrMessage As String) As Boolean
        ''' <summary>
        ''' Takes no arguments and returns only a String.
        ''' </summary>
        <OperationContract()>
        Function UPSeniorManager() As String
    End Interface

End Namespace
