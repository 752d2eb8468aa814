' Stand-in for the RadarBondService client of the RS_RadarBond service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarBond

    Partial Public Class RadarBondServiceClient
        Inherits ClientBase(Of IRadarBondService)
        Implements IRadarBondService

        ''' <summary>
        ''' The binding and address come only from the caller, and ClientBase builds its channel
        ''' from them, so this constructor reads no endpoint from a configuration file. Every method
        ''' below calls through this one inherited Channel, so they all share this instance's
        ''' binding, address and channel state. None of them catches exceptions, so communication
        ''' errors and service faults reach the caller directly.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Forwards all 27 arguments by position and returns the service's reply table unchanged;
        ''' the client validates and converts nothing. Neighbouring arguments often share a type
        ''' (DealDate and ValueDate, LCD and NCD, arg17 and arg18), so swapping two still compiles
        ''' but sends wrong values. CalcBuyYield is Double here but Decimal in
        ''' AddFoBndTransactionWS, PriceMax is Decimal here but Double there, and TranMethod is
        ''' Integer here but String there, so values shared between the two calls must be converted.
        ''' </summary>
        Public Function AddFoBndTransaction(ByVal DTView As DataTable, ByVal BndStock As String, ByVal TranMethod As Integer, ByVal TranType As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal StockCurrency As String, ByVal Coupon As Decimal, ByVal CalcBuyYield As Double, ByVal CounterParty As String, ByVal CalcPrice As Double, ByVal PriceMax As Decimal, ByVal LCD As Date, ByVal NCD As Date, ByVal FrontBack As Boolean, ByVal MaturityDate As Date, ByVal arg17 As String, ByVal arg18 As String, ByVal DealDate2 As Date, ByVal CalcPrice2 As Double, ByVal CrossTrade As Integer, ByVal PriceType As String, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal arg25 As Boolean, ByVal arg26 As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.AddFoBndTransaction
            Return Channel.AddFoBndTransaction(DTView, BndStock, TranMethod, TranType, Frequency, DealDate, ValueDate, StockCurrency, Coupon, CalcBuyYield, CounterParty, CalcPrice, PriceMax, LCD, NCD, FrontBack, MaturityDate, arg17, arg18, DealDate2, CalcPrice2, CrossTrade, PriceType, MmEditRemark, DealerName, arg25, arg26)
        End Function

        ''' <summary>
        ''' Sends 37 arguments in declaration order. The argN names do not track positions: arg17 is
        ''' the 18th argument and arg34 the 35th. The seven amounts from Totalface to OtherFees are
        ''' Double, while CalcCoupon, CalcPrice and CalcMargin are Decimal. This method returns the
        ''' same typed table as AddFoBndTransaction.
        ''' </summary>
        Public Function AddFoBndTransactionWS(ByVal ToTable As DataTable, ByVal BndStock As String, ByVal TranMethod As String, ByVal stOrderBreachID As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal SettCurr As String, ByVal CalcCoupon As Decimal, ByVal CalcBuyYield As Decimal, ByVal CounterParty As String, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal FrontBack As Boolean, ByVal MaturityDt As Date, ByVal arg17 As String, ByVal arg18 As String, ByVal AccDate As Date, ByVal CalcMargin As Decimal, ByVal CrossTrade As Integer, ByVal PriceType As String, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal calcMarginYield As Decimal, ByVal GlobalFundCode As String, ByVal Totalface As Double, ByVal TotalNetProceed As Double, ByVal AccInt As Double, ByVal BrokerComAmt As Double, ByVal SettValue As Double, ByVal Cost As Double, ByVal OtherFees As Double, ByVal arg34 As Boolean, ByVal arg35 As String, ByVal arg36 As Boolean) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.AddFoBndTransactionWS
            Return Channel.AddFoBndTransactionWS(ToTable, BndStock, TranMethod, stOrderBreachID, Frequency, DealDate, ValueDate, SettCurr, CalcCoupon, CalcBuyYield, CounterParty, CalcPrice, PriceMax, LCD, NCD, FrontBack, MaturityDt, arg17, arg18, AccDate, CalcMargin, CrossTrade, PriceType, MmEditRemark, DealerName, calcMarginYield, GlobalFundCode, Totalface, TotalNetProceed, AccInt, BrokerComAmt, SettValue, Cost, OtherFees, arg34, arg35, arg36)
        End Function

        Public Sub AssignVetoandLimitTable(ByRef DTSelect As DataTable, ByVal BndStock As String, ByVal TrnMode As String, ByVal Days As Integer, ByVal DealDate As Date, Optional ByVal CrossTrade As String = "A", Optional ByVal chkCrossTrade As Boolean = False, Optional ByVal arg7 As Boolean = False) Implements IRadarBondService.AssignVetoandLimitTable
            Channel.AssignVetoandLimitTable(DTSelect, BndStock, TrnMode, Days, DealDate, CrossTrade, chkCrossTrade, arg7)
        End Sub

        ''' <summary>
        ''' Which remote operation runs depends on the runtime type of BndTrading, not on its
        ''' declared type. A Nothing table fails the TryCast and takes the untyped path.
        ''' </summary>
        Public Sub BndDTwithLimit(ByRef BndTrading As DataTable, ByVal SelStkCode As String, ByVal Mode As String, ByVal Tenor As Integer, ByVal ImpairDate As Date, ByVal Act As String, ByVal arg6 As Boolean, ByVal CrossTrade As Boolean) Implements IRadarBondService.BndDTwithLimit
            ' The uploaded trades' list (a typed table, Edit's pick) goes by the operation that names its type.
            Dim trades As dsProBndFo.FoBndPositionTrnDataTable = TryCast(BndTrading, dsProBndFo.FoBndPositionTrnDataTable)
            ' A plain DataTable, or any DataTable that is not a FoBndPositionTrnDataTable, takes
            ' this branch.
            If trades Is Nothing Then
                ' BndTrading goes through ByRef here, so a reply table replaces the caller's
                ' reference directly.
                Channel.BndDTwithLimit(BndTrading, SelStkCode, Mode, Tenor, ImpairDate, Act, arg6, CrossTrade)
            Else
                ' trades is passed ByRef, so after this call it may point to a different table
                ' object than BndTrading does.
                Channel.BndDTwithLimitOfTrades(trades, SelStkCode, Mode, Tenor, ImpairDate, Act, arg6, CrossTrade)
                ' Copies the possibly replaced typed table back into the caller's ByRef variable.
                ' Without this line the caller would keep its original table and miss what the
                ' service returned.
                BndTrading = trades
            End If
        End Sub

        ''' <summary>
        ''' This is the typed operation that BndDTwithLimit chooses. Calling it directly skips that
        ''' runtime type check, and the reply again replaces the caller's reference through ByRef.
        ''' </summary>
        Public Sub BndDTwithLimitOfTrades(ByRef BndTrading As dsProBndFo.FoBndPositionTrnDataTable, ByVal SelStkCode As String, ByVal Mode As String, ByVal Tenor As Integer, ByVal ImpairDate As Date, ByVal Act As String, ByVal arg6 As Boolean, ByVal CrossTrade As Boolean) Implements IRadarBondService.BndDTwithLimitOfTrades
            Channel.BndDTwithLimitOfTrades(BndTrading, SelStkCode, Mode, Tenor, ImpairDate, Act, arg6, CrossTrade)
        End Sub

        ''' <summary>
        ''' Sends 36 arguments and returns nothing, so the caller learns of a failure only through
        ''' an exception from the channel. LCD, NCD and ExchgRate are String here, while the
        ''' transaction methods take LCD and NCD as Date. The five consecutive Integer arguments
        ''' arg30 to arg34, and the four Date arguments ImpairDate to ImpairDate4, are easy to
        ''' misorder without a compile error.
        ''' </summary>
        Public Sub BondEVT(ByVal qMasterID As String, ByVal arg1 As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date, ByVal qTrnCode As String, ByVal arg6 As String, ByVal v_dblNewUnit As Double, ByVal v_dblNewUnit2 As Double, ByVal v_dblNewPrice As Double, ByVal PurchaseYTM As String, ByVal v_dblNewProceed As Double, ByVal v_dblNewProceed2 As Double, ByVal v_dblNewRealisedGain As Double, ByVal ImpairDate2 As Date, ByVal ImpairDate3 As Date, ByVal ImpairDate4 As Date, ByVal arg17 As String, ByVal ParcelID As String, ByVal v_dblNewRealisedCost As Double, ByVal arg20 As String, ByVal arg21 As Integer, ByVal GetBoBizDate As Date, ByVal U_ID As String, ByVal arg24 As Integer, ByVal CounterParty As String, ByVal Comment As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRate As String, ByVal arg30 As Integer, ByVal arg31 As Integer, ByVal arg32 As Integer, ByVal arg33 As Integer, ByVal arg34 As Integer, ByVal qInvType As String) Implements IRadarBondService.BondEVT
            Channel.BondEVT(qMasterID, arg1, qFundCode, qStockCode, ImpairDate, qTrnCode, arg6, v_dblNewUnit, v_dblNewUnit2, v_dblNewPrice, PurchaseYTM, v_dblNewProceed, v_dblNewProceed2, v_dblNewRealisedGain, ImpairDate2, ImpairDate3, ImpairDate4, arg17, ParcelID, v_dblNewRealisedCost, arg20, arg21, GetBoBizDate, U_ID, arg24, CounterParty, Comment, LCD, NCD, ExchgRate, arg30, arg31, arg32, arg33, arg34, qInvType)
        End Sub

        ''' <summary>
        ''' Sends the whole table and the integer as they are; the client does not select a row.
        ''' </summary>
        Public Sub BondFoAAATranUpadate(ByVal dt As DataTable, ByVal i As Integer) Implements IRadarBondService.BondFoAAATranUpadate
            Channel.BondFoAAATranUpadate(dt, i)
        End Sub

        ''' <summary>
        ''' Takes no arguments, so no filter leaves the client; the service alone decides which rows
        ''' are affected.
        ''' </summary>
        Public Sub DeleteAllFoBndPositionTrn() Implements IRadarBondService.DeleteAllFoBndPositionTrn
            Channel.DeleteAllFoBndPositionTrn()
        End Sub

        ''' <summary>
        ''' Frequency and ExcelBasis are Integer here, but GetBondPrice takes them as String. The
        ''' client passes both without parsing, so any conversion happens remotely.
        ''' </summary>
        Public Function GetBndAccrInterest(ByVal ValueDate As Date, ByVal LCD As Date, ByVal NCD As Date, ByVal Coupon As Decimal, ByVal Frequency As Integer, ByVal ExcelBasis As Integer, ByVal omitted As Integer, ByVal omitted2 As Integer, ByVal MaturityDate As Date, ByVal Jan As Date, ByVal IssueDate As Date) As Double Implements IRadarBondService.GetBndAccrInterest
            Return Channel.GetBndAccrInterest(ValueDate, LCD, NCD, Coupon, Frequency, ExcelBasis, omitted, omitted2, MaturityDate, Jan, IssueDate)
        End Function

        ''' <summary>
        ''' Returns a DsProGenBo table class, not one of the dsProBndFo tables returned by most
        ''' transaction calls here.
        ''' </summary>
        Public Function GetBNDCounponTrn(ByVal StockCode As String, ByVal ChangeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarBondService.GetBNDCounponTrn
            Return Channel.GetBNDCounponTrn(StockCode, ChangeDate)
        End Function

        ''' <summary>
        ''' This method and GetBondMstStockView return DsProBndBo tables. These are separate classes
        ''' from the dsProBndFo FoBndFundView and FoBndStockView tables returned by
        ''' GetFoBondFundView and GetFoBondStockView.
        ''' </summary>
        Public Function GetBondMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date, ByVal ProductType As String) As DsProBndBo.sp_GetBndMstFundViewDataTable Implements IRadarBondService.GetBondMstFundView
            Return Channel.GetBondMstFundView(FundGrpCode, BoBizDate, ProductType)
        End Function

        Public Function GetBondMstStockView(ByVal StockCode As String, ByVal GetBoBizDate As Date, ByVal ProductType As String) As DsProBndBo.sp_GetBndMstStockViewDataTable Implements IRadarBondService.GetBondMstStockView
            Return Channel.GetBondMstStockView(StockCode, GetBoBizDate, ProductType)
        End Function

        ''' <summary>
        ''' Frequency, ExcelBasis, Coupon and YieldSpread travel as strings, unlike the numeric
        ''' types that GetBondYield uses. LstBizDate and LstBizDate2 are both Date, so their order
        ''' must be kept by hand.
        ''' </summary>
        Public Function GetBondPrice(ByVal LstBizDate As Date, ByVal MaturityDate As Date, ByVal Frequency As String, ByVal ExcelBasis As String, ByVal Coupon As String, ByVal YieldSpread As String, ByVal arg6 As Boolean, ByVal LstBizDate2 As Date) As Double Implements IRadarBondService.GetBondPrice
            Return Channel.GetBondPrice(LstBizDate, MaturityDate, Frequency, ExcelBasis, Coupon, YieldSpread, arg6, LstBizDate2)
        End Function

        ''' <summary>
        ''' Takes Decimal coupon and price inputs but returns a Double, so a caller that stores the
        ''' yield as Decimal converts it back.
        ''' </summary>
        Public Function GetBondYield(ByVal ValueDate As Date, ByVal MaturityDt As Date, ByVal Frequency As Integer, ByVal ExcelBasis As Integer, ByVal CalcCoupon As Decimal, ByVal PricetoClient As Decimal, ByVal arg6 As Boolean) As Double Implements IRadarBondService.GetBondYield
            Return Channel.GetBondYield(ValueDate, MaturityDt, Frequency, ExcelBasis, CalcCoupon, PricetoClient, arg6)
        End Function

        Public Function GetFoBndPositionTrnTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndPositionTrnTranApproval
            Return Channel.GetFoBndPositionTrnTranApproval(CAClass, DtBizDate)
        End Function

        Public Function GetFoBndTranByBreachID(ByVal BreachID As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndTranByBreachID
            Return Channel.GetFoBndTranByBreachID(BreachID)
        End Function

        Public Function GetFoBndTranbyUploadedFlag(ByVal UploadedFlag As String, ByVal mTranType As String, ByVal StockCode As String, ByVal FundCode As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndTranbyUploadedFlag
            Return Channel.GetFoBndTranbyUploadedFlag(UploadedFlag, mTranType, StockCode, FundCode)
        End Function

        Public Function GetFoBndTranbyUploadedFlagwithHolding(ByVal UploadedFlag As String, ByVal TrnCode As String, ByVal StockCode As String, ByVal FundCode As String) As DataTable Implements IRadarBondService.GetFoBndTranbyUploadedFlagwithHolding
            Return Channel.GetFoBndTranbyUploadedFlagwithHolding(UploadedFlag, TrnCode, StockCode, FundCode)
        End Function

        ''' <summary>
        ''' AllocateUnit is Integer, so a fractional unit count has to be converted to Integer
        ''' before this call, and the fraction is lost. A duplicate check on the service side
        ''' therefore sees whole units only.
        ''' </summary>
        Public Function GetFoBndTranDuplicate(ByVal BndStock As String, ByVal qFundCode As String, ByVal DealDate As Date, ByVal AllocateUnit As Integer, ByVal CalcPrice As Decimal, ByVal CalcMargin As Decimal, ByVal CounterParty As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndTranDuplicate
            Return Channel.GetFoBndTranDuplicate(BndStock, qFundCode, DealDate, AllocateUnit, CalcPrice, CalcMargin, CounterParty)
        End Function

        Public Function GetFoBondFundView(ByVal FundGrpCode As String) As dsProBndFo.FoBndFundViewDataTable Implements IRadarBondService.GetFoBondFundView
            Return Channel.GetFoBondFundView(FundGrpCode)
        End Function

        Public Function GetFoBondStockView(ByVal StockCode As String) As dsProBndFo.FoBndStockViewDataTable Implements IRadarBondService.GetFoBondStockView
            Return Channel.GetFoBondStockView(StockCode)
        End Function

        ''' <summary>
        ''' The argument order here is date, stock, fund, but GetHoldingForBndImpairment uses date,
        ''' fund, stock. Both codes are String, so mixing them up compiles silently.
        ''' </summary>
        Public Function GetHoldingbyHistDateStockFund(ByVal BizDate As Date, ByVal StockCode As String, ByVal FundCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarBondService.GetHoldingbyHistDateStockFund
            Return Channel.GetHoldingbyHistDateStockFund(BizDate, StockCode, FundCode)
        End Function

        Public Function GetHoldingForBndImpairment(ByVal ImpairDate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarBondService.GetHoldingForBndImpairment
            Return Channel.GetHoldingForBndImpairment(ImpairDate, FundCode, StockCode)
        End Function

        Public Function GetP2PHoldingNStatic(ByVal FundCode As String, ByVal arg1 As String, ByVal arg2 As Integer, ByVal StockCode As String, ByVal arg4 As String, ByVal RMO As String, ByVal arg6 As Integer, ByVal g_CurrentCompanyID As String) As DsProBndBo.pBoAAAPositionMstHstSelectP2PHoldingNStaticDataTable Implements IRadarBondService.GetP2PHoldingNStatic
            Return Channel.GetP2PHoldingNStatic(FundCode, arg1, arg2, StockCode, arg4, RMO, arg6, g_CurrentCompanyID)
        End Function

        Public Function GetReverseRepoREdata(ByVal PlacementDate As Date, ByVal FundCode As String, ByVal Producttype As String) As DsProBndBo.ReverseRepoREListingDataDataTable Implements IRadarBondService.GetReverseRepoREdata
            Return Channel.GetReverseRepoREdata(PlacementDate, FundCode, Producttype)
        End Function

        ''' <summary>
        ''' Each call is a full service round trip, even though only one Double goes out and one
        ''' comes back. Calling it in a loop over many allocations multiplies network calls.
        ''' </summary>
        Public Function GetRoundBond(ByVal Allc As Double) As Double Implements IRadarBondService.GetRoundBond
            Return Channel.GetRoundBond(Allc)
        End Function

        Public Function GetSettlement4Reversal(ByVal TradeDate As Date, ByVal Step3Fund As String) As DsProGenBo.BoAAASettlementTrnDataTable Implements IRadarBondService.GetSettlement4Reversal
            Return Channel.GetSettlement4Reversal(TradeDate, Step3Fund)
        End Function

        ''' <summary>
        ''' Unlike GetBondYield, this sends no frequency, coupon or extra flag, only the two dates,
        ''' the basis and the price.
        ''' </summary>
        Public Function GetShortTermBndYield(ByVal ValueDate As Date, ByVal MaturityDt As Date, ByVal ExcelBasis As Integer, ByVal PricetoClient As Decimal) As Double Implements IRadarBondService.GetShortTermBndYield
            Return Channel.GetShortTermBndYield(ValueDate, MaturityDt, ExcelBasis, PricetoClient)
        End Function

        ''' <summary>
        ''' Returns dsProBndFo.BoAAAPositionMstHstDataTable, a separate class from the DsProGenBo
        ''' table of the same name returned by GetHoldingbyHistDateStockFund and
        ''' GetHoldingForBndImpairment. Code written against one of these types does not take the
        ''' other unchanged.
        ''' </summary>
        Public Function GetTop1HoldingbyStock(ByVal StockCode As String) As dsProBndFo.BoAAAPositionMstHstDataTable Implements IRadarBondService.GetTop1HoldingbyStock
            Return Channel.GetTop1HoldingbyStock(StockCode)
        End Function

        Public Function GetTrnbyFundStockTradeDTProdType(ByVal Step3Fund As String, ByVal Step3Stock As String, ByVal Product As String, ByVal TrnMode As String, ByVal TradeDate As Date) As DsProGenBo.pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDDataTable Implements IRadarBondService.GetTrnbyFundStockTradeDTProdType
            Return Channel.GetTrnbyFundStockTradeDTProdType(Step3Fund, Step3Stock, Product, TrnMode, TradeDate)
        End Function

        Public Function GetTrnbyMstBuyIDAccDate(ByVal MasterBuyID As String, ByVal AccDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarBondService.GetTrnbyMstBuyIDAccDate
            Return Channel.GetTrnbyMstBuyIDAccDate(MasterBuyID, AccDate)
        End Function

        ''' <summary>
        ''' This method and the two LoadBondHolding calls return plain DataTable, so the service
        ''' sets the column layout and the client has no typed accessors for it.
        ''' </summary>
        Public Function InitializeBondPurchaseDT(ByVal Fund As String, ByVal BndStock As String, ByVal Period As Integer, ByVal AccDate As Date) As DataTable Implements IRadarBondService.InitializeBondPurchaseDT
            Return Channel.InitializeBondPurchaseDT(Fund, BndStock, Period, AccDate)
        End Function

        Public Function LoadBondHoldingbyStock(ByVal StockCode As String, ByVal AccDate As Date, ByVal TValue As Integer, ByVal Action As String, ByVal Backdated As Integer) As DataTable Implements IRadarBondService.LoadBondHoldingbyStock
            Return Channel.LoadBondHoldingbyStock(StockCode, AccDate, TValue, Action, Backdated)
        End Function

        ''' <summary>
        ''' BKValue is Integer, the same as TValue in LoadBondHoldingbyStock, but this call has no
        ''' Backdated argument.
        ''' </summary>
        Public Function LoadBondHoldingbyStocknFund(ByVal BndStock As String, ByVal qFundCode As String, ByVal DealDate As Date, ByVal BKValue As Integer, ByVal Action As String) As DataTable Implements IRadarBondService.LoadBondHoldingbyStocknFund
            Return Channel.LoadBondHoldingbyStocknFund(BndStock, qFundCode, DealDate, BKValue, Action)
        End Function

        Public Sub UpdateBondTranOmgeoFlag(ByVal V_TrnID As String, ByVal OmgeoFlag As String) Implements IRadarBondService.UpdateBondTranOmgeoFlag
            Channel.UpdateBondTranOmgeoFlag(V_TrnID, OmgeoFlag)
        End Sub

        ''' <summary>
        ''' SelectCriteria is forwarded as raw text; the client builds no criteria itself.
        ''' </summary>
        Public Sub UpdateFoBndTranUploadedFlag(ByVal SelectCriteria As String, ByVal UploadedFlag As String) Implements IRadarBondService.UpdateFoBndTranUploadedFlag
            Channel.UpdateFoBndTranUploadedFlag(SelectCriteria, UploadedFlag)
        End Sub

        ''' <summary>
        ''' Sends 18 arguments. TranMethod is String here, as in the WS methods, and CalcPrice2 is
        ''' Decimal where AddFoBndTransaction takes it as Double.
        ''' </summary>
        Public Sub UpdateFoBndTrnbyDT(ByVal BuySell As DataTable, ByVal BndStock As String, ByVal SettCurr As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal CounterParty As String, ByVal CalcBuyYield As Decimal, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal TranMethod As String, ByVal CalcPrice2 As Decimal, ByVal CrossTrade As Integer, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal FundStaffID As String) Implements IRadarBondService.UpdateFoBndTrnbyDT
            Channel.UpdateFoBndTrnbyDT(BuySell, BndStock, SettCurr, Frequency, DealDate, ValueDate, CounterParty, CalcBuyYield, CalcPrice, PriceMax, LCD, NCD, TranMethod, CalcPrice2, CrossTrade, MmEditRemark, DealerName, FundStaffID)
        End Sub

        ''' <summary>
        ''' The trailing GlobalFundCode and seven Double amounts follow the same order as in
        ''' AddFoBndTransactionWS. The leading arguments are ordered differently, though: SettCurr
        ''' follows BndStock here, so the two calls cannot share one argument list.
        ''' </summary>
        Public Sub UpdateFoBndTrnbyDTWS(ByVal DTFo As DataTable, ByVal BndStock As String, ByVal SettCurr As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal CounterParty As String, ByVal CalcBuyYield As Decimal, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal TranMethod As String, ByVal CalcMargin As Decimal, ByVal calcMarginYield As Decimal, ByVal CrossTrade As Integer, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal Desc As String, ByVal AccDate As Date, ByVal GlobalFundCode As String, ByVal Totalface As Double, ByVal TotalNetProceed As Double, ByVal AccInt As Double, ByVal BrokerComAmt As Double, ByVal SettValue As Double, ByVal Cost As Double, ByVal OtherFees As Double) Implements IRadarBondService.UpdateFoBndTrnbyDTWS
            Channel.UpdateFoBndTrnbyDTWS(DTFo, BndStock, SettCurr, Frequency, DealDate, ValueDate, CounterParty, CalcBuyYield, CalcPrice, PriceMax, LCD, NCD, TranMethod, CalcMargin, calcMarginYield, CrossTrade, MmEditRemark, DealerName, Desc, AccDate, GlobalFundCode, Totalface, TotalNetProceed, AccInt, BrokerComAmt, SettValue, Cost, OtherFees)
        End Sub

        ''' <summary>
        ''' Both values go to the service as strings with no checks on the client.
        ''' </summary>
        Public Sub UploadBoBndbyTranID(ByVal qBndTrnID As String, ByVal TradeBlockBOUpload As String) Implements IRadarBondService.UploadBoBndbyTranID
            Channel.UploadBoBndbyTranID(qBndTrnID, TradeBlockBOUpload)
        End Sub

    End Class

End Namespace
