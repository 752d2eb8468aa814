' Stand-in for the RadarBondService service contract of the RS_RadarBond service reference.
Imports System.ServiceModel

Namespace RS_RadarBond

    <ServiceContract()>
    Partial Public Interface IRadarBondService
        ''' <summary>
        ''' Declares the WCF service contract for bond work, and each member is a request-reply
        ''' operation because none sets IsOneWay. Writes and updates take a DataTable plus deal
        ''' fields. Queries return typed tables from DsProBndBo, DsProGenBo and dsProBndFo, or
        ''' untyped DataTables, and calculations return Double. Several operations take a table
        ''' ByRef, so WCF sends it to the service and the reply replaces the caller's reference.
        ''' Parameter names and order shape the message, so changing either changes the contract for
        ''' every client.
        ''' </summary>
        <OperationContract()>
        Function AddFoBndTransaction(ByVal DTView As DataTable, ByVal BndStock As String, ByVal TranMethod As Integer, ByVal TranType As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal StockCurrency As String, ByVal Coupon As Decimal, ByVal CalcBuyYield As Double, ByVal CounterParty As String, ByVal CalcPrice As Double, ByVal PriceMax As Decimal, ByVal LCD As Date, ByVal NCD As Date, ByVal FrontBack As Boolean, ByVal MaturityDate As Date, ByVal arg17 As String, ByVal arg18 As String, ByVal DealDate2 As Date, ByVal CalcPrice2 As Double, ByVal CrossTrade As Integer, ByVal PriceType As String, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal arg25 As Boolean, ByVal arg26 As String) As dsProBndFo.FoBndPositionTrnDataTable
        ''' <summary>
        ''' This version adds settlement totals and fees to the parameters of AddFoBndTransaction,
        ''' and several shared parameters change type. TranMethod is String here but Integer there,
        ''' CalcBuyYield and CalcPrice are Decimal rather than Double, and PriceMax is Double rather
        ''' than Decimal. Callers that switch between the two operations must convert these values.
        ''' </summary>
        <OperationContract()>
        Function AddFoBndTransactionWS(ByVal ToTable As DataTable, ByVal BndStock As String, ByVal TranMethod As String, ByVal stOrderBreachID As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal SettCurr As String, ByVal CalcCoupon As Decimal, ByVal CalcBuyYield As Decimal, ByVal CounterParty As String, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal FrontBack As Boolean, ByVal MaturityDt As Date, ByVal arg17 As String, ByVal arg18 As String, ByVal AccDate As Date, ByVal CalcMargin As Decimal, ByVal CrossTrade As Integer, ByVal PriceType As String, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal calcMarginYield As Decimal, ByVal GlobalFundCode As String, ByVal Totalface As Double, ByVal TotalNetProceed As Double, ByVal AccInt As Double, ByVal BrokerComAmt As Double, ByVal SettValue As Double, ByVal Cost As Double, ByVal OtherFees As Double, ByVal arg34 As Boolean, ByVal arg35 As String, ByVal arg36 As Boolean) As dsProBndFo.FoBndPositionTrnDataTable
        ''' <summary>
        ''' DTSelect is ByRef, so after the call the caller's variable points to the table the
        ''' service sent back, and other references to the old table do not see the changes. If
        ''' CrossTrade, chkCrossTrade or arg7 are omitted, the compiler fills in "A", False and
        ''' False at the call site.
        ''' </summary>
        <OperationContract()>
        Sub AssignVetoandLimitTable(ByRef DTSelect As DataTable, ByVal BndStock As String, ByVal TrnMode As String, ByVal Days As Integer, ByVal DealDate As Date, Optional ByVal CrossTrade As String = "A", Optional ByVal chkCrossTrade As Boolean = False, Optional ByVal arg7 As Boolean = False)
        ''' <summary>
        ''' This takes the same arguments as BndDTwithLimitOfTrades except that BndTrading is an
        ''' untyped DataTable here. In both, CrossTrade is Boolean, whereas AssignVetoandLimitTable
        ''' takes it as a String.
        ''' </summary>
        <OperationContract()>
        Sub BndDTwithLimit(ByRef BndTrading As DataTable, ByVal SelStkCode As String, ByVal Mode As String, ByVal Tenor As Integer, ByVal ImpairDate As Date, ByVal Act As String, ByVal arg6 As Boolean, ByVal CrossTrade As Boolean)
        <OperationContract()>
        Sub BndDTwithLimitOfTrades(ByRef BndTrading As dsProBndFo.FoBndPositionTrnDataTable, ByVal SelStkCode As String, ByVal Mode As String, ByVal Tenor As Integer, ByVal ImpairDate As Date, ByVal Act As String, ByVal arg6 As Boolean, ByVal CrossTrade As Boolean)
        ''' <summary>
        ''' PurchaseYTM, LCD, NCD and ExchgRate arrive as String, even though the holding tables
        ''' store them as Decimal or Date. Callers must format these values before calling.
        ''' </summary>
        <OperationContract()>
        Sub BondEVT(ByVal qMasterID As String, ByVal arg1 As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date, ByVal qTrnCode As String, ByVal arg6 As String, ByVal v_dblNewUnit As Double, ByVal v_dblNewUnit2 As Double, ByVal v_dblNewPrice As Double, ByVal PurchaseYTM As String, ByVal v_dblNewProceed As Double, ByVal v_dblNewProceed2 As Double, ByVal v_dblNewRealisedGain As Double, ByVal ImpairDate2 As Date, ByVal ImpairDate3 As Date, ByVal ImpairDate4 As Date, ByVal arg17 As String, ByVal ParcelID As String, ByVal v_dblNewRealisedCost As Double, ByVal arg20 As String, ByVal arg21 As Integer, ByVal GetBoBizDate As Date, ByVal U_ID As String, ByVal arg24 As Integer, ByVal CounterParty As String, ByVal Comment As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRate As String, ByVal arg30 As Integer, ByVal arg31 As Integer, ByVal arg32 As Integer, ByVal arg33 As Integer, ByVal arg34 As Integer, ByVal qInvType As String)
        <OperationContract()>
        Sub BondFoAAATranUpadate(ByVal dt As DataTable, ByVal i As Integer)
        <OperationContract()>
        Sub DeleteAllFoBndPositionTrn()
        ''' <summary>
        ''' Frequency and ExcelBasis are Integer here, while AddFoBndTransaction passes Frequency as
        ''' a String. The Decimal coupon yields a Double result.
        ''' </summary>
        <OperationContract()>
        Function GetBndAccrInterest(ByVal ValueDate As Date, ByVal LCD As Date, ByVal NCD As Date, ByVal Coupon As Decimal, ByVal Frequency As Integer, ByVal ExcelBasis As Integer, ByVal omitted As Integer, ByVal omitted2 As Integer, ByVal MaturityDate As Date, ByVal Jan As Date, ByVal IssueDate As Date) As Double
        <OperationContract()>
        Function GetBNDCounponTrn(ByVal StockCode As String, ByVal ChangeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetBondMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date, ByVal ProductType As String) As DsProBndBo.sp_GetBndMstFundViewDataTable
        <OperationContract()>
        Function GetBondMstStockView(ByVal StockCode As String, ByVal GetBoBizDate As Date, ByVal ProductType As String) As DsProBndBo.sp_GetBndMstStockViewDataTable
        ''' <summary>
        ''' Frequency, ExcelBasis, Coupon and YieldSpread are all String here. GetBondYield takes
        ''' Integer frequency and basis and a Decimal coupon, so the same inputs must be shaped
        ''' differently for each call.
        ''' </summary>
        <OperationContract()>
        Function GetBondPrice(ByVal LstBizDate As Date, ByVal MaturityDate As Date, ByVal Frequency As String, ByVal ExcelBasis As String, ByVal Coupon As String, ByVal YieldSpread As String, ByVal arg6 As Boolean, ByVal LstBizDate2 As Date) As Double
        <OperationContract()>
        Function GetBondYield(ByVal ValueDate As Date, ByVal MaturityDt As Date, ByVal Frequency As Integer, ByVal ExcelBasis As Integer, ByVal CalcCoupon As Decimal, ByVal PricetoClient As Decimal, ByVal arg6 As Boolean) As Double
        <OperationContract()>
        Function GetFoBndPositionTrnTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As dsProBndFo.FoBndPositionTrnDataTable
        <OperationContract()>
        Function GetFoBndTranByBreachID(ByVal BreachID As String) As dsProBndFo.FoBndPositionTrnDataTable
        <OperationContract()>
        Function GetFoBndTranbyUploadedFlag(ByVal UploadedFlag As String, ByVal mTranType As String, ByVal StockCode As String, ByVal FundCode As String) As dsProBndFo.FoBndPositionTrnDataTable
        <OperationContract()>
        Function GetFoBndTranbyUploadedFlagwithHolding(ByVal UploadedFlag As String, ByVal TrnCode As String, ByVal StockCode As String, ByVal FundCode As String) As DataTable
        <OperationContract()>
        Function GetFoBndTranDuplicate(ByVal BndStock As String, ByVal qFundCode As String, ByVal DealDate As Date, ByVal AllocateUnit As Integer, ByVal CalcPrice As Decimal, ByVal CalcMargin As Decimal, ByVal CounterParty As String) As dsProBndFo.FoBndPositionTrnDataTable
        <OperationContract()>
        Function GetFoBondFundView(ByVal FundGrpCode As String) As dsProBndFo.FoBndFundViewDataTable
        <OperationContract()>
        Function GetFoBondStockView(ByVal StockCode As String) As dsProBndFo.FoBndStockViewDataTable
        ''' <summary>
        ''' This operation takes stock before fund. GetHoldingForBndImpairment takes fund before
        ''' stock, and both parameters are String, so swapping them still compiles and simply
        ''' queries different keys.
        ''' </summary>
        <OperationContract()>
        Function GetHoldingbyHistDateStockFund(ByVal BizDate As Date, ByVal StockCode As String, ByVal FundCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetHoldingForBndImpairment(ByVal ImpairDate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetP2PHoldingNStatic(ByVal FundCode As String, ByVal arg1 As String, ByVal arg2 As Integer, ByVal StockCode As String, ByVal arg4 As String, ByVal RMO As String, ByVal arg6 As Integer, ByVal g_CurrentCompanyID As String) As DsProBndBo.pBoAAAPositionMstHstSelectP2PHoldingNStaticDataTable
        <OperationContract()>
        Function GetReverseRepoREdata(ByVal PlacementDate As Date, ByVal FundCode As String, ByVal Producttype As String) As DsProBndBo.ReverseRepoREListingDataDataTable
        <OperationContract()>
        Function GetRoundBond(ByVal Allc As Double) As Double
        <OperationContract()>
        Function GetSettlement4Reversal(ByVal TradeDate As Date, ByVal Step3Fund As String) As DsProGenBo.BoAAASettlementTrnDataTable
        ''' <summary>
        ''' Unlike GetBondYield, this takes no frequency or coupon, only the dates, the basis and
        ''' the price.
        ''' </summary>
        <OperationContract()>
        Function GetShortTermBndYield(ByVal ValueDate As Date, ByVal MaturityDt As Date, ByVal ExcelBasis As Integer, ByVal PricetoClient As Decimal) As Double
        <OperationContract()>
        Function GetTop1HoldingbyStock(ByVal StockCode As String) As dsProBndFo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetTrnbyFundStockTradeDTProdType(ByVal Step3Fund As String, ByVal Step3Stock As String, ByVal Product As String, ByVal TrnMode As String, ByVal TradeDate As Date) As DsProGenBo.pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDDataTable
        <OperationContract()>
        Function GetTrnbyMstBuyIDAccDate(ByVal MasterBuyID As String, ByVal AccDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function InitializeBondPurchaseDT(ByVal Fund As String, ByVal BndStock As String, ByVal Period As Integer, ByVal AccDate As Date) As DataTable
        ''' <summary>
        ''' This variant takes stock first and no fund, while LoadBondHoldingbyStocknFund inserts
        ''' qFundCode second and has no Backdated parameter.
        ''' </summary>
        <OperationContract()>
        Function LoadBondHoldingbyStock(ByVal StockCode As String, ByVal AccDate As Date, ByVal TValue As Integer, ByVal Action As String, ByVal Backdated As Integer) As DataTable
        <OperationContract()>
        Function LoadBondHoldingbyStocknFund(ByVal BndStock As String, ByVal qFundCode As String, ByVal DealDate As Date, ByVal BKValue As Integer, ByVal Action As String) As DataTable
        ''' <summary>
        ''' Although this is a Sub, it is not one-way, so the caller blocks until the service
        ''' replies.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBondTranOmgeoFlag(ByVal V_TrnID As String, ByVal OmgeoFlag As String)
        <OperationContract()>
        Sub UpdateFoBndTranUploadedFlag(ByVal SelectCriteria As String, ByVal UploadedFlag As String)
        ''' <summary>
        ''' UpdateFoBndTrnbyDTWS drops CalcPrice2 and FundStaffID and adds the margin fields, Desc,
        ''' AccDate, GlobalFundCode and the settlement totals. The shared leading parameters keep
        ''' the same order in both operations.
        ''' </summary>
        <OperationContract()>
        Sub UpdateFoBndTrnbyDT(ByVal BuySell As DataTable, ByVal BndStock As String, ByVal SettCurr As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal CounterParty As String, ByVal CalcBuyYield As Decimal, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal TranMethod As String, ByVal CalcPrice2 As Decimal, ByVal CrossTrade As Integer, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal FundStaffID As String)
        <OperationContract()>
        Sub UpdateFoBndTrnbyDTWS(ByVal DTFo As DataTable, ByVal BndStock As String, ByVal SettCurr As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal CounterParty As String, ByVal CalcBuyYield As Decimal, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal TranMethod As String, ByVal CalcMargin As Decimal, ByVal calcMarginYield As Decimal, ByVal CrossTrade As Integer, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal Desc As String, ByVal AccDate As Date, ByVal GlobalFundCode As String, ByVal Totalface As Double, ByVal TotalNetProceed As Double, ByVal AccInt As Double, ByVal BrokerComAmt As Double, ByVal SettValue As Double, ByVal Cost As Double, ByVal OtherFees As Double)
        <OperationContract()>
        Sub UploadBoBndbyTranID(ByVal qBndTrnID As String, ByVal TradeBlockBOUpload As String)
    End Interface

End Namespace
