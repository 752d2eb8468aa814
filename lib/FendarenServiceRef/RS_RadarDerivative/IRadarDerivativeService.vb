' Stand-in for the RadarDerivativeService service contract of the RS_RadarDerivative service reference.
Imports System.ServiceModel

Namespace RS_RadarDerivative

    <ServiceContract()>
    Partial Public Interface IRadarDerivativeService
        ''' <summary>
        ''' WCF exposes each operation under its method name, so names must stay unique within the
        ''' contract; an overload would need an explicit Name on OperationContract. DTSelect is
        ''' ByRef, so the table is sent to the service and the copy it returns replaces the caller's
        ''' reference when the call completes.
        ''' </summary>
        <OperationContract()>
        Sub AssignGENLimit(ByRef DTSelect As DataTable, ByVal NewStockCode As String, ByVal TrnMode As String, ByVal Day As Integer, ByVal AccDate As Date, ByVal arg5 As String)
        ''' <summary>
        ''' No Sub operation sets IsOneWay, so each one is request-reply. The caller waits for the
        ''' service to finish, and a failure on the service side comes back as an exception.
        ''' </summary>
        <OperationContract()>
        Sub DeleteYCurve(ByVal DateValue As Date, ByVal qBenchmarkCode As String, ByVal TenorYr As String)
        ''' <summary>
        ''' Takes the same spGenDerEventDataTable type that GenDerEvent returns, so a table from
        ''' GenDerEvent can be passed straight in. ErrorValue is ByRef and comes back with the
        ''' service's value alongside the Boolean result.
        ''' </summary>
        <OperationContract()>
        Function ExecuteDevEvent(ByVal DTDESetup As DsProDevBo.spGenDerEventDataTable, ByVal KO As Boolean, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByRef ErrorValue As String, ByVal HandlingFee As String, ByVal rgHFSplitMethod As String, ByVal Coupon As Boolean, ByVal Fixing As Boolean) As Boolean
        <OperationContract()>
        Function GenDerEvent(ByVal GetBoBizDate As Date, ByVal DerType As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal FundCoID As String, ByVal AgentCode As String) As DsProDevBo.spGenDerEventDataTable
        ''' <summary>
        ''' There are 28 positional parameters, including eight Dates and many Strings, so a swapped
        ''' pair still compiles. Price, Yield, InterestRate and Frequency travel as String, while
        ''' ExcelBasis and PmtFormula are Integer. An untyped DataTable such as DtTempPT needs a
        ''' TableName before WCF can serialize it.
        ''' </summary>
        <OperationContract()>
        Sub GENEvent(ByVal DtTempPT As DataTable, ByVal ParcelID As String, ByVal TrnCode As String, ByVal NewStockCode As String, ByVal DerType As String, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal MaturityDate As Date, ByVal PurchaseDate As Date, ByVal RiskCP As String, ByVal TradeCP As String, ByVal Currency As String, ByVal AssetAccType As String, ByVal ParcelAve As String, ByVal ValMethod As String, ByVal InvType As String, ByVal Price As String, ByVal Yield As String, ByVal ExcelBasis As Integer, ByVal InterestRate As String, ByVal Frequency As String, ByVal LCD As Date, ByVal NCD As Date, ByVal FirstPmtDate As Date, ByVal PmtFormula As Integer, ByVal mmRemarks As String, ByVal arg27 As String)
        <OperationContract()>
        Function GenLNKMaturity(ByVal dt2 As DataTable, ByVal MatAccDate As Date, ByVal MatSettDate As Date) As Boolean
        ''' <summary>
        ''' Return types come from four typed datasets: DsProDevFo, DsProDevBo, DsProGenBo and
        ''' dsProRskPa, the last spelt with a lower-case d.
        ''' </summary>
        <OperationContract()>
        Function GetaAnalyticDataByAnalyticIDNType(ByVal AnalyticID As String, ByVal AnalyticType As String) As dsProRskPa.aaAAAAnalyticDataSdfDataTable
        ''' <summary>
        ''' The principal, the yield and the result are all Double, so Decimal amounts taken from
        ''' the typed rows widen to Double on the way in.
        ''' </summary>
        <OperationContract()>
        Function GetAccrInterest(ByVal StartSettleDate As Date, ByVal MaturityDate As Date, ByVal PrincipalAmt As Double, ByVal Yield As Double, ByVal ExcelBasis As Integer, ByVal BaseCurr As String) As Double
        <OperationContract()>
        Function GetBondAnalyticsData(ByVal FundCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.spBondAnalyticsDataTable
        <OperationContract()>
        Function GetBondAnalyticsSingleBond(ByVal FundCode As String, ByVal BondCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String, ByVal T1UFVChg As Double, ByVal PriceCurr As Double, ByVal PurchaseYTM As Double) As dsProRskPa.spBondAnalyticsSingleBondDataTable
        ''' <summary>
        ''' The returned row's typed qCurTrnID property is a String, the same type as the qCurTrnID
        ''' parameter of GetFoCurOrdTrnByCurOrdID.
        ''' </summary>
        <OperationContract()>
        Function GetCurFWDMaturityList(ByVal Cycle As String, ByVal FundCode As String) As DsProDevFo.pGetCurFWDMaturityListDataTable
        ''' <summary>
        ''' FoCurOrderTrnDataTable is returned here and by GetFoCurOrdTrnByCurOrdID, and it is
        ''' accepted by SaveFoCurrencyOrderTrn and UpdateFoCurOrdTrn. A table read from either
        ''' getter can therefore be sent to either writer.
        ''' </summary>
        <OperationContract()>
        Function GetCurGrpID(ByVal FOGrpID As String) As DsProDevFo.FoCurOrderTrnDataTable
        <OperationContract()>
        Function GetCurHedgeFWDMstDrill(ByVal FundCode As String, ByVal Currency As String) As DsProDevFo.pGetCurHedgeFWDMstListDataTable
        <OperationContract()>
        Function GetCurHedgeOthMstDrill(ByVal FundCode As String, ByVal Currency As String) As DsProDevFo.pGetCurHedgeOthAssetMstListDataTable
        <OperationContract()>
        Function GetCurrencyHedgeData(ByVal FundCode As String) As DsProDevFo.spFoFWDGetCurHedgeDataDataTable
        ''' <summary>
        ''' Unlike GetFoDEVMstFundView, this operation also takes a business date, and it returns a
        ''' different table type.
        ''' </summary>
        <OperationContract()>
        Function GetDEVMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date) As DsProDevFo.sp_GetDevMstFundViewDataTable
        <OperationContract()>
        Function GetFoCurOrdTrnByCurOrdID(ByVal qCurTrnID As String) As DsProDevFo.FoCurOrderTrnDataTable
        <OperationContract()>
        Function GetFoDEVMstFundView(ByVal FundGrpCode As String) As DsProDevFo.FoDevMstFundViewDataTable
        <OperationContract()>
        Function GetFundAnalyticsData(ByVal FundCode As String, ByVal SamStartDate As Date, ByVal SamEndDate As Date, ByVal SimMethod As String) As dsProRskPa.spFundAnalyticsDataTable
        <OperationContract()>
        Function GetFundAnalyticsSingleStock(ByVal FundCode As String, ByVal StockCode As String, ByVal SamStartDate As Date, ByVal SamEndDate As Date) As dsProRskPa.spFundAnalyticsSingleStockDataTable
        <OperationContract()>
        Function GetFundTWRR(ByVal FundCode As String, ByVal SamEndDate As Date) As dsProRskPa.sp_GetFundTWRRDataTable
        <OperationContract()>
        Function GetFWDTrnListValCode(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date) As DsProDevBo.pGetFWDTrnValCodeDataTable
        ''' <summary>
        ''' Returns the typed BoAAAPositionTrnDataTable, whereas LoadGENHoldingbyFundNStock, keyed
        ''' on the same FundCode and StockCode, returns a plain DataTable.
        ''' </summary>
        <OperationContract()>
        Function GetGENTrnListing(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable
        ''' <summary>
        ''' This operation, GetLNKFoTrnByTrnID and the parameterless GetLNKFoTrn all return
        ''' FoLnkPositionTrnDataTable, which is the type UpdateFOLNKTran accepts.
        ''' </summary>
        <OperationContract()>
        Function GetLNKFoTrnByOrderID(ByVal OrderID As String) As DsProDevFo.FoLnkPositionTrnDataTable
        <OperationContract()>
        Function GetLNKFoTrnByTrnID(ByVal TrnID As String) As DsProDevFo.FoLnkPositionTrnDataTable
        ''' <summary>
        ''' arg0 and arg3 sit among FundCode, Cycle and DerType, and all five are String, so the
        ''' compiler cannot catch them in the wrong order.
        ''' </summary>
        <OperationContract()>
        Function GetLNKHoldingForMaturity(ByVal arg0 As String, ByVal FundCode As String, ByVal Cycle As String, ByVal arg3 As String, ByVal DerType As String) As DsProGenBo.pvBoAAAPositionMstHstGetDCIHoldingForMaturityDataTable
        <OperationContract()>
        Function GetLNKStatusDesc(ByVal Status As String) As String
        <OperationContract()>
        Function GetLNKTrnListing(ByVal FundCode As String, ByVal TradeDate As Date, ByVal LP As String) As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable
        <OperationContract()>
        Function GetSelectedYCurve(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.aaAAAYieldCurveHstDataTable
        <OperationContract()>
        Function GetSimDailyStockRtn(ByVal GetDTStockCodeList As String) As dsProRskPa.pGetSimDailyStockRtnDataTable
        <OperationContract()>
        Function GetYieldCurveByDate(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.pGetYieldCurveByDateDataTable
        <OperationContract()>
        Function LoadGENHoldingbyFundNStock(ByVal FundCode As String, ByVal StockCode As String) As DataTable
        ''' <summary>
        ''' Both reversal operations take an untyped ToTable and RevAccDate. ReverseLNKEvent adds
        ''' the Boolean arg1 and a second date, RevMatAccDate.
        ''' </summary>
        <OperationContract()>
        Function ReverseGENEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date) As Boolean
        <OperationContract()>
        Function ReverseLNKEvent(ByVal ToTable As DataTable, ByVal arg1 As Boolean, ByVal RevAccDate As Date, ByVal RevMatAccDate As Date) As Boolean
        <OperationContract()>
        Function RunBADeepMining(ByVal FundCode As String, ByVal DMStockCode As String, ByVal EndDate As Date, ByVal DMMDur As Double, ByVal calcDurTolerance As String, ByVal calcTop As String) As dsProRskPa.spBADeepMiningDataTable
        <OperationContract()>
        Function RunDeepMining(ByVal FundCode As String, ByVal SamEndDate As Date, ByVal ProductType As String, ByVal calcTargetPerc As String, ByVal calcTop As String) As dsProRskPa.spFADeepMiningDataTable
        <OperationContract()>
        Sub SaveFoCurrencyOrderTrn(ByVal PlacementDT As DsProDevFo.FoCurOrderTrnDataTable)
        ''' <summary>
        ''' DTView is untyped, and arg1 and arg2 are both Boolean, so the two flags can be swapped
        ''' without a compiler error.
        ''' </summary>
        <OperationContract()>
        Function SaveFOFWDTrn(ByVal DTView As DataTable, ByVal arg1 As Boolean, ByVal arg2 As Boolean) As Boolean
        ''' <summary>
        ''' This operation has 44 parameters, the last seven Optional. VB fills omitted optional
        ''' values in at the call site, so the service still receives each one with its declared
        ''' default. Five Date parameters sit together, so passing them by name guards against a
        ''' silent swap. MaturityProfit is Double here but a Decimal column in the holding table, so
        ''' copied values need converting.
        ''' </summary>
        <OperationContract()>
        Function SaveLNKFoTrn(ByVal qLnkTrnID As String, ByVal qLnkOrderID As String, ByVal qFundCode As String, ByVal qCurrencyCode As String, ByVal qFloatCurrency As String, ByVal qStockCode As String, ByVal DefaultDate As Date, ByVal DefaultDate2 As Date, ByVal DefaultDate3 As Date, ByVal MaturityDate As Date, ByVal DefaultDate4 As Date, ByVal Tenor As Integer, ByVal gccAmount As Double, ByVal PurchaseYTM As Double, ByVal calcYTBank As Decimal, ByVal ExpiryRate As Decimal, ByVal fRefPrice As Decimal, ByVal MaturityProfit As Double, ByVal gccWSProfit As Double, ByVal MaturityProfit2 As Double, ByVal gccRepresentative As String, ByVal qCPCode As String, ByVal mmRemarks As String, ByVal TrnStatus As String, ByVal nLast As Double, ByVal arg25 As String, ByVal gccInstructionID As String, ByVal TreasuryDealer As String, ByVal qCurrencyPair As String, ByVal SettCurr As String, ByVal calcParticipateRate As Decimal, ByVal UnderlyingAsset As String, ByVal DayCountBasis As Integer, ByVal ValCode As String, ByVal qDerType As String, ByVal TrnCode As String, ByVal calcLNPrice As Decimal, Optional ByVal UnderlyingUnit As Double = 0, Optional ByVal ExchgRate As Double = 0, Optional ByVal MaturityProfit3 As Double = 0, Optional ByVal ConvertUnderlying As Boolean = False, Optional ByVal HandlingRate As Double = 0, Optional ByVal HandlingFee As Double = 0, Optional ByVal qMasterID As String = "") As Boolean
        ''' <summary>
        ''' Takes the same aaAAAYieldCurveHstDataTable type that GetSelectedYCurve returns.
        ''' DeleteYCurve instead takes a date, a benchmark code and a TenorYr string.
        ''' </summary>
        <OperationContract()>
        Sub UpdateaaAAAYieldCurveHst(ByVal DTYieldCurve As dsProRskPa.aaAAAYieldCurveHstDataTable)
        <OperationContract()>
        Sub UpdateFoCurOrdTrn(ByVal PlacementDT As DsProDevFo.FoCurOrderTrnDataTable)
        <OperationContract()>
        Sub UpdateFOLNKTran(ByVal DTFoTrn As DsProDevFo.FoLnkPositionTrnDataTable)
        ''' <summary>
        ''' ErrMsg is ByRef, so the service's message comes back with the Boolean. UpdFWDMaturityAmt
        ''' returns only a Boolean.
        ''' </summary>
        <OperationContract()>
        Function UpdateFWDValCode(ByVal ToTable As DataTable, ByRef ErrMsg As String) As Boolean
        <OperationContract()>
        Function UpdFWDMaturityAmt(ByVal DT As DataTable) As Boolean
        <OperationContract()>
        Function GetLNKFoTrn() As DsProDevFo.FoLnkPositionTrnDataTable
    End Interface

End Namespace
