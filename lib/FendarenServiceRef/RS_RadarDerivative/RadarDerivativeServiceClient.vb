' Stand-in for the RadarDerivativeService client of the RS_RadarDerivative service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarDerivative

    Partial Public Class RadarDerivativeServiceClient
        Inherits ClientBase(Of IRadarDerivativeService)
        Implements IRadarDerivativeService

        ''' <summary>
        ''' Binding and address both come from the caller, so this constructor reads no endpoint
        ''' configuration. Each instance owns its own channel factory, so close it after use, or
        ''' abort it once it has faulted, because a faulted ClientBase cannot be reused.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' DTSelect is ByRef, so the table is serialized to the service and the service's copy
        ''' comes back to replace the caller's variable. The original DataTable object is not
        ''' changed in place, and any other reference to it still sees the old rows.
        ''' </summary>
        Public Sub AssignGENLimit(ByRef DTSelect As DataTable, ByVal NewStockCode As String, ByVal TrnMode As String, ByVal Day As Integer, ByVal AccDate As Date, ByVal arg5 As String) Implements IRadarDerivativeService.AssignGENLimit
            ' Every call on this class goes through Channel, which ClientBase opens on first use
            ' and which blocks until the reply arrives. No exception is caught here, so a service
            ' fault surfaces as a FaultException and a transport problem as a
            ' CommunicationException or TimeoutException at the caller.
            Channel.AssignGENLimit(DTSelect, NewStockCode, TrnMode, Day, AccDate, arg5)
        End Sub

        ''' <summary>
        ''' TenorYr is sent as a String exactly as given, with no conversion here, whereas the yield
        ''' curve history table holds TenorYr as Double. Matching a stored tenor therefore depends
        ''' on how the caller formats the number.
        ''' </summary>
        Public Sub DeleteYCurve(ByVal DateValue As Date, ByVal qBenchmarkCode As String, ByVal TenorYr As String) Implements IRadarDerivativeService.DeleteYCurve
            Channel.DeleteYCurve(DateValue, qBenchmarkCode, TenorYr)
        End Sub

        ''' <summary>
        ''' DTDESetup has the same typed table type that GenDerEvent returns, so its output can be
        ''' passed straight in here. ErrorValue is ByRef: after the call it holds whatever string
        ''' the service wrote back, so read it together with the Boolean result.
        ''' </summary>
        Public Function ExecuteDevEvent(ByVal DTDESetup As DsProDevBo.spGenDerEventDataTable, ByVal KO As Boolean, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByRef ErrorValue As String, ByVal HandlingFee As String, ByVal rgHFSplitMethod As String, ByVal Coupon As Boolean, ByVal Fixing As Boolean) As Boolean Implements IRadarDerivativeService.ExecuteDevEvent
            Return Channel.ExecuteDevEvent(DTDESetup, KO, TradeDate, AccDate, SettleDate, ErrorValue, HandlingFee, rgHFSplitMethod, Coupon, Fixing)
        End Function

        ''' <summary>
        ''' Each call deserializes a new table from the reply, so repeated calls give independent
        ''' tables that share no rows.
        ''' </summary>
        Public Function GenDerEvent(ByVal GetBoBizDate As Date, ByVal DerType As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal FundCoID As String, ByVal AgentCode As String) As DsProDevBo.spGenDerEventDataTable Implements IRadarDerivativeService.GenDerEvent
            Return Channel.GenDerEvent(GetBoBizDate, DerType, FundGroup, StockCode, FundCoID, AgentCode)
        End Function

        ''' <summary>
        ''' All 28 arguments are forwarded by position in the same order, so adding or reordering
        ''' one means changing the interface, this method and every call site together. TradeDate,
        ''' AccDate, SettleDate, MaturityDate and PurchaseDate are all Date and sit side by side, so
        ''' swapping two of them still compiles.
        ''' </summary>
        Public Sub GENEvent(ByVal DtTempPT As DataTable, ByVal ParcelID As String, ByVal TrnCode As String, ByVal NewStockCode As String, ByVal DerType As String, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal MaturityDate As Date, ByVal PurchaseDate As Date, ByVal RiskCP As String, ByVal TradeCP As String, ByVal Currency As String, ByVal AssetAccType As String, ByVal ParcelAve As String, ByVal ValMethod As String, ByVal InvType As String, ByVal Price As String, ByVal Yield As String, ByVal ExcelBasis As Integer, ByVal InterestRate As String, ByVal Frequency As String, ByVal LCD As Date, ByVal NCD As Date, ByVal FirstPmtDate As Date, ByVal PmtFormula As Integer, ByVal mmRemarks As String, ByVal arg27 As String) Implements IRadarDerivativeService.GENEvent
            Channel.GENEvent(DtTempPT, ParcelID, TrnCode, NewStockCode, DerType, TradeDate, AccDate, SettleDate, MaturityDate, PurchaseDate, RiskCP, TradeCP, Currency, AssetAccType, ParcelAve, ValMethod, InvType, Price, Yield, ExcelBasis, InterestRate, Frequency, LCD, NCD, FirstPmtDate, PmtFormula, mmRemarks, arg27)
        End Sub

        ''' <summary>
        ''' dt2 is ByVal and goes over the wire as a copy, so anything the service does to its rows
        ''' never reaches the caller's table; only the Boolean comes back.
        ''' </summary>
        Public Function GenLNKMaturity(ByVal dt2 As DataTable, ByVal MatAccDate As Date, ByVal MatSettDate As Date) As Boolean Implements IRadarDerivativeService.GenLNKMaturity
            Return Channel.GenLNKMaturity(dt2, MatAccDate, MatSettDate)
        End Function

        Public Function GetaAnalyticDataByAnalyticIDNType(ByVal AnalyticID As String, ByVal AnalyticType As String) As dsProRskPa.aaAAAAnalyticDataSdfDataTable Implements IRadarDerivativeService.GetaAnalyticDataByAnalyticIDNType
            Return Channel.GetaAnalyticDataByAnalyticIDNType(AnalyticID, AnalyticType)
        End Function

        ''' <summary>
        ''' The service computes the value; nothing here checks that StartSettleDate falls before
        ''' MaturityDate or that the amounts are non-zero.
        ''' </summary>
        Public Function GetAccrInterest(ByVal StartSettleDate As Date, ByVal MaturityDate As Date, ByVal PrincipalAmt As Double, ByVal Yield As Double, ByVal ExcelBasis As Integer, ByVal BaseCurr As String) As Double Implements IRadarDerivativeService.GetAccrInterest
            Return Channel.GetAccrInterest(StartSettleDate, MaturityDate, PrincipalAmt, Yield, ExcelBasis, BaseCurr)
        End Function

        Public Function GetBondAnalyticsData(ByVal FundCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.spBondAnalyticsDataTable Implements IRadarDerivativeService.GetBondAnalyticsData
            Return Channel.GetBondAnalyticsData(FundCode, StartDate, EndDate, BenchmarkCode)
        End Function

        Public Function GetBondAnalyticsSingleBond(ByVal FundCode As String, ByVal BondCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String, ByVal T1UFVChg As Double, ByVal PriceCurr As Double, ByVal PurchaseYTM As Double) As dsProRskPa.spBondAnalyticsSingleBondDataTable Implements IRadarDerivativeService.GetBondAnalyticsSingleBond
            Return Channel.GetBondAnalyticsSingleBond(FundCode, BondCode, StartDate, EndDate, BenchmarkCode, T1UFVChg, PriceCurr, PurchaseYTM)
        End Function

        Public Function GetCurFWDMaturityList(ByVal Cycle As String, ByVal FundCode As String) As DsProDevFo.pGetCurFWDMaturityListDataTable Implements IRadarDerivativeService.GetCurFWDMaturityList
            Return Channel.GetCurFWDMaturityList(Cycle, FundCode)
        End Function

        ''' <summary>
        ''' This returns the same table type that SaveFoCurrencyOrderTrn and UpdateFoCurOrdTrn
        ''' accept, so rows read here can be edited and sent back through those methods.
        ''' </summary>
        Public Function GetCurGrpID(ByVal FOGrpID As String) As DsProDevFo.FoCurOrderTrnDataTable Implements IRadarDerivativeService.GetCurGrpID
            Return Channel.GetCurGrpID(FOGrpID)
        End Function

        Public Function GetCurHedgeFWDMstDrill(ByVal FundCode As String, ByVal Currency As String) As DsProDevFo.pGetCurHedgeFWDMstListDataTable Implements IRadarDerivativeService.GetCurHedgeFWDMstDrill
            Return Channel.GetCurHedgeFWDMstDrill(FundCode, Currency)
        End Function

        Public Function GetCurHedgeOthMstDrill(ByVal FundCode As String, ByVal Currency As String) As DsProDevFo.pGetCurHedgeOthAssetMstListDataTable Implements IRadarDerivativeService.GetCurHedgeOthMstDrill
            Return Channel.GetCurHedgeOthMstDrill(FundCode, Currency)
        End Function

        Public Function GetCurrencyHedgeData(ByVal FundCode As String) As DsProDevFo.spFoFWDGetCurHedgeDataDataTable Implements IRadarDerivativeService.GetCurrencyHedgeData
            Return Channel.GetCurrencyHedgeData(FundCode)
        End Function

        Public Function GetDEVMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date) As DsProDevFo.sp_GetDevMstFundViewDataTable Implements IRadarDerivativeService.GetDEVMstFundView
            Return Channel.GetDEVMstFundView(FundGrpCode, BoBizDate)
        End Function

        Public Function GetFoCurOrdTrnByCurOrdID(ByVal qCurTrnID As String) As DsProDevFo.FoCurOrderTrnDataTable Implements IRadarDerivativeService.GetFoCurOrdTrnByCurOrdID
            Return Channel.GetFoCurOrdTrnByCurOrdID(qCurTrnID)
        End Function

        Public Function GetFoDEVMstFundView(ByVal FundGrpCode As String) As DsProDevFo.FoDevMstFundViewDataTable Implements IRadarDerivativeService.GetFoDEVMstFundView
            Return Channel.GetFoDEVMstFundView(FundGrpCode)
        End Function

        Public Function GetFundAnalyticsData(ByVal FundCode As String, ByVal SamStartDate As Date, ByVal SamEndDate As Date, ByVal SimMethod As String) As dsProRskPa.spFundAnalyticsDataTable Implements IRadarDerivativeService.GetFundAnalyticsData
            Return Channel.GetFundAnalyticsData(FundCode, SamStartDate, SamEndDate, SimMethod)
        End Function

        Public Function GetFundAnalyticsSingleStock(ByVal FundCode As String, ByVal StockCode As String, ByVal SamStartDate As Date, ByVal SamEndDate As Date) As dsProRskPa.spFundAnalyticsSingleStockDataTable Implements IRadarDerivativeService.GetFundAnalyticsSingleStock
            Return Channel.GetFundAnalyticsSingleStock(FundCode, StockCode, SamStartDate, SamEndDate)
        End Function

        Public Function GetFundTWRR(ByVal FundCode As String, ByVal SamEndDate As Date) As dsProRskPa.sp_GetFundTWRRDataTable Implements IRadarDerivativeService.GetFundTWRR
            Return Channel.GetFundTWRR(FundCode, SamEndDate)
        End Function

        Public Function GetFWDTrnListValCode(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date) As DsProDevBo.pGetFWDTrnValCodeDataTable Implements IRadarDerivativeService.GetFWDTrnListValCode
            Return Channel.GetFWDTrnListValCode(FundCode, StockCode, TradeDate)
        End Function

        Public Function GetGENTrnListing(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarDerivativeService.GetGENTrnListing
            Return Channel.GetGENTrnListing(FundCode, StockCode, TradeDate)
        End Function

        ''' <summary>
        ''' Both LNK lookups return FoLnkPositionTrnDataTable, which is the type UpdateFOLNKTran
        ''' accepts, so the usual read-edit-write cycle goes through these methods.
        ''' </summary>
        Public Function GetLNKFoTrnByOrderID(ByVal OrderID As String) As DsProDevFo.FoLnkPositionTrnDataTable Implements IRadarDerivativeService.GetLNKFoTrnByOrderID
            Return Channel.GetLNKFoTrnByOrderID(OrderID)
        End Function

        Public Function GetLNKFoTrnByTrnID(ByVal TrnID As String) As DsProDevFo.FoLnkPositionTrnDataTable Implements IRadarDerivativeService.GetLNKFoTrnByTrnID
            Return Channel.GetLNKFoTrnByTrnID(TrnID)
        End Function

        Public Function GetLNKHoldingForMaturity(ByVal arg0 As String, ByVal FundCode As String, ByVal Cycle As String, ByVal arg3 As String, ByVal DerType As String) As DsProGenBo.pvBoAAAPositionMstHstGetDCIHoldingForMaturityDataTable Implements IRadarDerivativeService.GetLNKHoldingForMaturity
            Return Channel.GetLNKHoldingForMaturity(arg0, FundCode, Cycle, arg3, DerType)
        End Function

        ''' <summary>
        ''' Each lookup is a separate round trip, so calling this once per row in a loop costs one
        ''' service call per row.
        ''' </summary>
        Public Function GetLNKStatusDesc(ByVal Status As String) As String Implements IRadarDerivativeService.GetLNKStatusDesc
            Return Channel.GetLNKStatusDesc(Status)
        End Function

        Public Function GetLNKTrnListing(ByVal FundCode As String, ByVal TradeDate As Date, ByVal LP As String) As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable Implements IRadarDerivativeService.GetLNKTrnListing
            Return Channel.GetLNKTrnListing(FundCode, TradeDate, LP)
        End Function

        ''' <summary>
        ''' This returns the keyed history table that UpdateaaAAAYieldCurveHst accepts.
        ''' GetYieldCurveByDate takes the same three arguments but returns per-tenor start and end
        ''' yields instead.
        ''' </summary>
        Public Function GetSelectedYCurve(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.aaAAAYieldCurveHstDataTable Implements IRadarDerivativeService.GetSelectedYCurve
            Return Channel.GetSelectedYCurve(StartDate, EndDate, BenchmarkCode)
        End Function

        Public Function GetSimDailyStockRtn(ByVal GetDTStockCodeList As String) As dsProRskPa.pGetSimDailyStockRtnDataTable Implements IRadarDerivativeService.GetSimDailyStockRtn
            Return Channel.GetSimDailyStockRtn(GetDTStockCodeList)
        End Function

        Public Function GetYieldCurveByDate(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.pGetYieldCurveByDateDataTable Implements IRadarDerivativeService.GetYieldCurveByDate
            Return Channel.GetYieldCurveByDate(StartDate, EndDate, BenchmarkCode)
        End Function

        ''' <summary>
        ''' The result is an untyped DataTable, so its columns are not known at compile time and
        ''' must be read by name.
        ''' </summary>
        Public Function LoadGENHoldingbyFundNStock(ByVal FundCode As String, ByVal StockCode As String) As DataTable Implements IRadarDerivativeService.LoadGENHoldingbyFundNStock
            Return Channel.LoadGENHoldingbyFundNStock(FundCode, StockCode)
        End Function

        ''' <summary>
        ''' ToTable travels as a copy, so the Boolean result is the only signal the caller gets
        ''' about what the service did with those rows.
        ''' </summary>
        Public Function ReverseGENEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date) As Boolean Implements IRadarDerivativeService.ReverseGENEvent
            Return Channel.ReverseGENEvent(ToTable, RevAccDate)
        End Function

        ''' <summary>
        ''' arg1 is a positional Boolean forwarded unchanged; the two dates are both Date, so
        ''' passing them in the wrong order still compiles.
        ''' </summary>
        Public Function ReverseLNKEvent(ByVal ToTable As DataTable, ByVal arg1 As Boolean, ByVal RevAccDate As Date, ByVal RevMatAccDate As Date) As Boolean Implements IRadarDerivativeService.ReverseLNKEvent
            Return Channel.ReverseLNKEvent(ToTable, arg1, RevAccDate, RevMatAccDate)
        End Function

        ''' <summary>
        ''' calcDurTolerance and calcTop are passed as strings with no parsing on the client; only
        ''' DMMDur is numeric here.
        ''' </summary>
        Public Function RunBADeepMining(ByVal FundCode As String, ByVal DMStockCode As String, ByVal EndDate As Date, ByVal DMMDur As Double, ByVal calcDurTolerance As String, ByVal calcTop As String) As dsProRskPa.spBADeepMiningDataTable Implements IRadarDerivativeService.RunBADeepMining
            Return Channel.RunBADeepMining(FundCode, DMStockCode, EndDate, DMMDur, calcDurTolerance, calcTop)
        End Function

        Public Function RunDeepMining(ByVal FundCode As String, ByVal SamEndDate As Date, ByVal ProductType As String, ByVal calcTargetPerc As String, ByVal calcTop As String) As dsProRskPa.spFADeepMiningDataTable Implements IRadarDerivativeService.RunDeepMining
            Return Channel.RunDeepMining(FundCode, SamEndDate, ProductType, calcTargetPerc, calcTop)
        End Function

        ''' <summary>
        ''' This Sub and UpdateFoCurOrdTrn take the same table type and return nothing, so a failed
        ''' save shows up only as an exception.
        ''' </summary>
        Public Sub SaveFoCurrencyOrderTrn(ByVal PlacementDT As DsProDevFo.FoCurOrderTrnDataTable) Implements IRadarDerivativeService.SaveFoCurrencyOrderTrn
            Channel.SaveFoCurrencyOrderTrn(PlacementDT)
        End Sub

        ''' <summary>
        ''' arg1 and arg2 are positional Booleans forwarded unchanged, so swapping them compiles but
        ''' changes the request.
        ''' </summary>
        Public Function SaveFOFWDTrn(ByVal DTView As DataTable, ByVal arg1 As Boolean, ByVal arg2 As Boolean) As Boolean Implements IRadarDerivativeService.SaveFOFWDTrn
            Return Channel.SaveFOFWDTrn(DTView, arg1, arg2)
        End Function

        ''' <summary>
        ''' Of these parameters, 37 are required and 7 optional. VB substitutes the optional
        ''' defaults at the call site and they are always sent, so the service cannot tell an
        ''' omitted argument from an explicit 0, False or "". The Decimal parameters such as
        ''' calcYTBank, ExpiryRate and calcLNPrice keep exact decimal values, while the Double ones
        ''' are binary floating point.
        ''' </summary>
        Public Function SaveLNKFoTrn(ByVal qLnkTrnID As String, ByVal qLnkOrderID As String, ByVal qFundCode As String, ByVal qCurrencyCode As String, ByVal qFloatCurrency As String, ByVal qStockCode As String, ByVal DefaultDate As Date, ByVal DefaultDate2 As Date, ByVal DefaultDate3 As Date, ByVal MaturityDate As Date, ByVal DefaultDate4 As Date, ByVal Tenor As Integer, ByVal gccAmount As Double, ByVal PurchaseYTM As Double, ByVal calcYTBank As Decimal, ByVal ExpiryRate As Decimal, ByVal fRefPrice As Decimal, ByVal MaturityProfit As Double, ByVal gccWSProfit As Double, ByVal MaturityProfit2 As Double, ByVal gccRepresentative As String, ByVal qCPCode As String, ByVal mmRemarks As String, ByVal TrnStatus As String, ByVal nLast As Double, ByVal arg25 As String, ByVal gccInstructionID As String, ByVal TreasuryDealer As String, ByVal qCurrencyPair As String, ByVal SettCurr As String, ByVal calcParticipateRate As Decimal, ByVal UnderlyingAsset As String, ByVal DayCountBasis As Integer, ByVal ValCode As String, ByVal qDerType As String, ByVal TrnCode As String, ByVal calcLNPrice As Decimal, Optional ByVal UnderlyingUnit As Double = 0, Optional ByVal ExchgRate As Double = 0, Optional ByVal MaturityProfit3 As Double = 0, Optional ByVal ConvertUnderlying As Boolean = False, Optional ByVal HandlingRate As Double = 0, Optional ByVal HandlingFee As Double = 0, Optional ByVal qMasterID As String = "") As Boolean Implements IRadarDerivativeService.SaveLNKFoTrn
            Return Channel.SaveLNKFoTrn(qLnkTrnID, qLnkOrderID, qFundCode, qCurrencyCode, qFloatCurrency, qStockCode, DefaultDate, DefaultDate2, DefaultDate3, MaturityDate, DefaultDate4, Tenor, gccAmount, PurchaseYTM, calcYTBank, ExpiryRate, fRefPrice, MaturityProfit, gccWSProfit, MaturityProfit2, gccRepresentative, qCPCode, mmRemarks, TrnStatus, nLast, arg25, gccInstructionID, TreasuryDealer, qCurrencyPair, SettCurr, calcParticipateRate, UnderlyingAsset, DayCountBasis, ValCode, qDerType, TrnCode, calcLNPrice, UnderlyingUnit, ExchgRate, MaturityProfit3, ConvertUnderlying, HandlingRate, HandlingFee, qMasterID)
        End Function

        ''' <summary>
        ''' The table goes out as a copy, and this Sub returns nothing, so the caller's rows keep
        ''' whatever row state they had before the call.
        ''' </summary>
        Public Sub UpdateaaAAAYieldCurveHst(ByVal DTYieldCurve As dsProRskPa.aaAAAYieldCurveHstDataTable) Implements IRadarDerivativeService.UpdateaaAAAYieldCurveHst
            Channel.UpdateaaAAAYieldCurveHst(DTYieldCurve)
        End Sub

        Public Sub UpdateFoCurOrdTrn(ByVal PlacementDT As DsProDevFo.FoCurOrderTrnDataTable) Implements IRadarDerivativeService.UpdateFoCurOrdTrn
            Channel.UpdateFoCurOrdTrn(PlacementDT)
        End Sub

        Public Sub UpdateFOLNKTran(ByVal DTFoTrn As DsProDevFo.FoLnkPositionTrnDataTable) Implements IRadarDerivativeService.UpdateFOLNKTran
            Channel.UpdateFOLNKTran(DTFoTrn)
        End Sub

        ''' <summary>
        ''' ErrMsg is ByRef and receives the service's message after the call; read it together with
        ''' the Boolean result.
        ''' </summary>
        Public Function UpdateFWDValCode(ByVal ToTable As DataTable, ByRef ErrMsg As String) As Boolean Implements IRadarDerivativeService.UpdateFWDValCode
            Return Channel.UpdateFWDValCode(ToTable, ErrMsg)
        End Function

        ''' <summary>
        ''' DT is untyped, so nothing on the client checks its columns before the table is sent.
        ''' </summary>
        Public Function UpdFWDMaturityAmt(ByVal DT As DataTable) As Boolean Implements IRadarDerivativeService.UpdFWDMaturityAmt
            Return Channel.UpdFWDMaturityAmt(DT)
        End Function

        ''' <summary>
        ''' Unlike the other LNK lookups this takes no filter, so the size of the reply depends
        ''' entirely on the service.
        ''' </summary>
        Public Function GetLNKFoTrn() As DsProDevFo.FoLnkPositionTrnDataTable Implements IRadarDerivativeService.GetLNKFoTrn
            Return Channel.GetLNKFoTrn()
        End Function

    End Class

End Namespace
