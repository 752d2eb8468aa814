' Stand-in for the RadarStockService service contract of the RS_RadarStock service reference.
Imports System.ServiceModel

Namespace RS_RadarStock

    <ServiceContract()>
    Partial Public Interface IRadarStockService
        ''' <summary>
        ''' IsOneWay is not set, so this Sub is request-reply: the caller waits for the reply and
        ''' gets service faults; UnitFaceValue and PriceCurr travel as Double.
        ''' </summary>
        <OperationContract()>
        Sub AddRTCOrder(ByVal FundCode As String, ByVal qStockCode As String, ByVal UnitFaceValue As Double, ByVal PriceCurr As Double, ByVal Withdrawal As Boolean)
        ''' <summary>
        ''' Takes no key, so the Boolean answer depends only on state held by the service;
        ''' DeleteStrategyOrders and GenerateStrategyOrder are likewise parameterless.
        ''' </summary>
        <OperationContract()>
        Function CheckExistStrategyOrder() As Boolean
        ''' <summary>
        ''' Keyed by FundCode just like DeleteWithdrawalOrders and GenerateFullWithdrawalOrders, so
        ''' all three address withdrawal orders by the same string.
        ''' </summary>
        <OperationContract()>
        Function CheckExistWithdrawalOrder(ByVal FundCode As String) As Boolean
        ''' <summary>
        ''' An Integer count; the contract itself sets no range on it.
        ''' </summary>
        <OperationContract()>
        Function CheckPendingPoolAllocationCount() As Integer
        ''' <summary>
        ''' Takes a single date, the same LstBoBizDate parameter that GetManualbyExDate and
        ''' GetManualbyUploadDate take.
        ''' </summary>
        <OperationContract()>
        Sub ClearOutdatedManualEvent(ByVal LstBoBizDate As Date)
        ''' <summary>
        ''' Shares the (qCPCode, LocalForeign) pair with GetCTMDownloadTradeCountByBrokerByCycle, so
        ''' a count and a delete can target the same broker and cycle.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAllCTMDownloadByBrokerByCycle(ByVal qCPCode As String, ByVal LocalForeign As Integer)
        ''' <summary>
        ''' Parameterless delete; nothing in the request narrows its scope.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAllFoEqtPositionTrn()
        ''' <summary>
        ''' Also parameterless, so the request carries no filter at all.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAllTran()
        ''' <summary>
        ''' Deletes by the same qEvtID string that GetManualByEventID reads.
        ''' </summary>
        <OperationContract()>
        Sub DeleteManualEventByEvtID(ByVal qEvtID As String)
        ''' <summary>
        ''' Same date, stock, category and currency quartet as GetMarginByDateStockNCat, though the
        ''' names differ (HistoryDate, qStockCode, StockCategory against DateValue, StockCode,
        ''' Category).
        ''' </summary>
        <OperationContract()>
        Sub DeleteMarginByDateStockNCat(ByVal HistoryDate As Date, ByVal qStockCode As String, ByVal StockCategory As String, ByVal Currency As String)
        ''' <summary>
        ''' Two adjacent String keys, Stock then SS; swapping them still compiles.
        ''' </summary>
        <OperationContract()>
        Sub DeletePoolAllocationByStock_TrnCode(ByVal Stock As String, ByVal SS As String)
        <OperationContract()>
        Sub DeleteStrategyOrders()
        <OperationContract()>
        Sub DeleteWithdrawalOrders(ByVal FundCode As String)
        ''' <summary>
        ''' Consumes the GenFundListWithCashAvailableDataTable that GenFundListWithCashAvailable
        ''' produces; Quantity and LastPrice are String while nPerFund is Double, so two numeric
        ''' values travel as text.
        ''' </summary>
        <OperationContract()>
        Sub GenerateAdhocBuyOrder(ByVal DTFundListWithCash As DsProEqtFo.GenFundListWithCashAvailableDataTable, ByVal Sec As String, ByVal Quantity As String, ByVal nPerFund As Double, ByVal LastPrice As String)
        ''' <summary>
        ''' SellQtyAmt and SellQty are adjacent Doubles, so a swapped call compiles silently.
        ''' </summary>
        <OperationContract()>
        Sub GenerateAdhocSellOrder(ByVal ChkCmbStrategy As String, ByVal StockCode As String, ByVal SellQtyAmt As Double, ByVal SellQty As Double)
        <OperationContract()>
        Sub GenerateFullWithdrawalOrders(ByVal FundCode As String)
        ''' <summary>
        ''' Produces the table type GenerateAdhocBuyOrder accepts; both take a Sec string.
        ''' </summary>
        <OperationContract()>
        Function GenFundListWithCashAvailable(ByVal ChkCmbStrategy As String, ByVal Sec As String) As DsProEqtFo.GenFundListWithCashAvailableDataTable
        ''' <summary>
        ''' Average-cost lookups return Double and put the business date first, unlike most keyed
        ''' lookups here.
        ''' </summary>
        <OperationContract()>
        Function GetAvgCostFCEQT_ByDateFundGrpStock(ByVal GetBoBizDate As Date, ByVal FundGrpCode As String, ByVal qStockCode As String) As Double
        <OperationContract()>
        Function GetAvgCostSCByAllFundDateStock(ByVal GetBoBizDate As Date, ByVal Stock As String) As Double
        <OperationContract()>
        Function GetAvgCostSCByDateFundStock(ByVal GetBoBizDate As Date, ByVal qFundCode As String, ByVal StockCode As String) As Double
        ''' <summary>
        ''' Returns the typed BloombergOrderExportDataTable for one stock.
        ''' </summary>
        <OperationContract()>
        Function GetBloombergExport(ByVal Stock As String) As DsProEqtFo.BloombergOrderExportDataTable
        ''' <summary>
        ''' Returns the eleven-column broker view table, keyed only by StockCode.
        ''' </summary>
        <OperationContract()>
        Function GetBrokerViewByStockCode(ByVal StockCode As String) As DsProEqtFo.sp_FoEqtHoldingMst_BrokerViewDataTable
        ''' <summary>
        ''' Ten positional parameters with four adjacent Decimals (SpecRate, Amount, NetAmount,
        ''' Quantity); their order alone decides which value is which.
        ''' </summary>
        <OperationContract()>
        Function GetCalBrokerageFee(ByVal BlockType As String, ByVal FundCode As String, ByVal StockCode As String, ByVal CPCode As String, ByVal MarriedDeal As String, ByVal SpecRate As Decimal, ByVal Amount As Decimal, ByVal NetAmount As Decimal, ByVal Quantity As Decimal, ByVal SettCurrency As String) As Decimal
        ''' <summary>
        ''' Clearing fee, sales tax and VATF share this exact six-parameter shape; stamp duty adds
        ''' ERate before SettCurrency, and transaction levy puts BuySell in front.
        ''' </summary>
        <OperationContract()>
        Function GetCalClearingFee(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal
        <OperationContract()>
        Function GetCalSalesTax(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal
        <OperationContract()>
        Function GetCalStampDutyFee(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal ERate As Decimal, ByVal SettCurrency As String) As Decimal
        ''' <summary>
        ''' The only fee calculator whose first argument is BuySell, which shifts IsBlock and all
        ''' later arguments one place right.
        ''' </summary>
        <OperationContract()>
        Function GetCalTransactionLevy(ByVal BuySell As String, ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal
        <OperationContract()>
        Function GetCalVATF(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal
        ''' <summary>
        ''' Returns an Integer trade count for the same key the CTM delete uses.
        ''' </summary>
        <OperationContract()>
        Function GetCTMDownloadTradeCountByBrokerByCycle(ByVal qCPCode As String, ByVal LocalForeign As Integer) As Integer
        ''' <summary>
        ''' Returns Double and takes FundCode before StockCode; GetSingleStockPriceSingleFund takes
        ''' them the other way round.
        ''' </summary>
        <OperationContract()>
        Function GetCurrentHolding(ByVal FundCode As String, ByVal StockCode As String) As Double
        <OperationContract()>
        Function GetCurrentPurchaseLevel(ByVal DtTradeDate As Date) As Double
        <OperationContract()>
        Function GetCurrentThresholdTierAmt() As Double
        ''' <summary>
        ''' Returns a plain String, the only String-returning operation in the contract.
        ''' </summary>
        <OperationContract()>
        Function GetExchangeByStockCode(ByVal StockCode As String) As String
        ''' <summary>
        ''' Untyped DataTable in and out: the input is serialized into the request, so service-side
        ''' changes come back only through the returned table.
        ''' </summary>
        <OperationContract()>
        Function GetExchangeRateMultiFund(ByVal DT As DataTable, ByVal Sec As String, ByVal BuySell As String, ByVal DtTradeDate As Date) As DataTable
        <OperationContract()>
        Function GetExchangeRateSingleFund(ByVal DT As DataTable, ByVal FundCode As String, ByVal TradeDate As Date) As DataTable
        <OperationContract()>
        Function GetExchangeRateSingleRow(ByVal DT As DataTable, ByVal FundCode As String, ByVal qStockCode As String, ByVal TradeDate As Date) As DataTable
        ''' <summary>
        ''' Five operations (amendment, cancellation, combination, order and re-allocation lists)
        ''' return this same two-column table type, all without arguments.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtAmendmentStockList() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
        <OperationContract()>
        Function GetFoEqtCancellationStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
        <OperationContract()>
        Function GetFoEqtCombinationStockList() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
        ''' <summary>
        ''' Many reads return FoEqtPositionTrnDataTable, the type UpdateFoEqtPositionTrn accepts, so
        ''' fetched rows can be edited and sent back.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtOrderByAlloBreachID(ByVal BreachID As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderByOrderBreachID(ByVal BreachID As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        ''' <summary>
        ''' The only operation that returns the by-broker variant with CPName and qCPCode.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtOrderData_BrokerByStock(ByVal Stock As String) As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectByBrokerDataTable
        <OperationContract()>
        Function GetFoEqtOrderDataByAmendment_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderDataByCancellation_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderDataByOrderID(ByVal OrderId As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderDataByOrdGrpID(ByVal OrderGrpID As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderDataByReAllocation_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderDataByStock_Broker_TranType(ByVal Stock As String, ByVal Broker As String, ByVal SS As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderDataByStockCode_Allo_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtOrderStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
        ''' <summary>
        ''' StartFlag filters the read; the resulting table type is what UpdateEqtPositionMst_Broker
        ''' accepts.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtPositionMst_BrokerByStartFlag(ByVal StartFlag As Boolean) As DsProEqtFo.FoEqtPositionMst_BrokerDataTable
        ''' <summary>
        ''' Returns the CTM table variant for a broker, a trade date and an Integer cycle.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtPositionTrn_CTM_Broker_Date_Cycle(ByVal qCPCode As String, ByVal DtTradeDate As Date, ByVal LocalForeign As Integer) As DsProEqtFo.FoEqtPositionTrn_CTMDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnByActive() As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnByAll_F(ByVal Stock As String, ByVal OmnibusGroup As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnByFundStockCP(ByVal qFundCode As String, ByVal qStockCode As String, ByVal CounterParty As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        ''' <summary>
        ''' SelectedTranList is one String carrying the selection, the same parameter
        ''' UpdateAllocatedPoolTradeByMultipleStkTrnID takes.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtPositionTrnByMultipleStkTrnID(ByVal SelectedTranList As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnByOrdGrpID_OmnibusFundGrpCode(ByVal qBlockID As String, ByVal qFundCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        ''' <summary>
        ''' The key parameter here is named qAllocationID.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtPositionTrnByqStkTrnID(ByVal qAllocationID As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnByStockCode(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnByStockCode_Active(ByVal Stock As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnForTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As DsProEqtFo.FoEqtPositionTrnDataTable
        ''' <summary>
        ''' History variant: the returned type is the one UpdateFoEqtPositionTrnHst accepts.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtPositionTrnHstByOrdGrpID_OmnibusFundGrpCode(ByVal qBlockID As String, ByVal qFundCode As String) As DsProEqtFo.FoEqtPositionTrnHstDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnHstByqStkTrnID(ByVal qAllocationID As String) As DsProEqtFo.FoEqtPositionTrnHstDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrnPoolAllocationList(ByVal StockCode As String, ByVal TransactionType As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        ''' <summary>
        ''' Returns the table type UpdateFoEqtPriceAlertSdf accepts.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtPriceAlertSdfByUser(ByVal U_ID As String) As DsProEqtFo.FoEqtPriceAlertSdfDataTable
        <OperationContract()>
        Function GetFoEqtPriceAlertSdfByUserByStock(ByVal U_ID As String, ByVal SecCode As String) As DsProEqtFo.FoEqtPriceAlertSdfDataTable
        <OperationContract()>
        Function GetFoEqtReAllocationStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
        ''' <summary>
        ''' Returns the FoEqtPositionTrn_FundViewByFundGrp variant for a fund group and
        ''' IndexBenchmark.
        ''' </summary>
        <OperationContract()>
        Function GetFoTransByFundGrp(ByVal FundGrpCode As String, ByVal IndexBenchmark As String) As DsProEqtFo.FoEqtPositionTrn_FundViewByFundGrpDataTable
        ''' <summary>
        ''' Decimal result keyed by FundCode and Sec.
        ''' </summary>
        <OperationContract()>
        Function GetFundCashAvailable(ByVal FundCode As String, ByVal Sec As String) As Decimal
        ''' <summary>
        ''' Returns the five-column withdrawal list table with no filter.
        ''' </summary>
        <OperationContract()>
        Function GetFundWithdrawalList() As DsProEqtFo.sp_PoolWithdrawalListDataTable
        ''' <summary>
        ''' All three fund lookups take a parameter named ChkCmbMng and return an untyped DataTable.
        ''' </summary>
        <OperationContract()>
        Function GetFundsByFundGrp(ByVal ChkCmbMng As String) As DataTable
        <OperationContract()>
        Function GetFundsByManager(ByVal ChkCmbMng As String) As DataTable
        <OperationContract()>
        Function GetFundsByStrategy(ByVal ChkCmbMng As String) As DataTable
        ''' <summary>
        ''' Four String filters; the result's columns are defined by the service alone.
        ''' </summary>
        <OperationContract()>
        Function GetFundValidBrokers(ByVal U_ID As String, ByVal FMC As String, ByVal FMCType As String, ByVal Exchange As String) As DataTable
        ''' <summary>
        ''' Seven positional parameters ending in two adjacent Booleans, SaveCheck then arg6, which
        ''' a swap would not catch.
        ''' </summary>
        <OperationContract()>
        Function GetLatestLimitEngine(ByVal BS As String, ByVal arg1 As String, ByVal OrderPrice As Double, ByVal Stock As String, ByVal DT As DataTable, ByVal SaveCheck As Boolean, ByVal arg6 As Boolean) As DataTable
        ''' <summary>
        ''' The single-row and _Batch variants share this signature exactly.
        ''' </summary>
        <OperationContract()>
        Function GetLatestLimitEngineSingleRow(ByVal DT As DataTable, ByVal FundCode As String, ByVal Stock As String) As DataTable
        <OperationContract()>
        Function GetLatestLimitEngineSingleRow_Batch(ByVal DT As DataTable, ByVal FundCode As String, ByVal Stock As String) As DataTable
        ''' <summary>
        ''' FinalPrice is a String, so the caller's number formatting decides the text sent.
        ''' </summary>
        <OperationContract()>
        Function GetLimitBreachesMultiFund(ByVal DT As DataTable, ByVal Stock As String, ByVal Tran As String, ByVal FinalPrice As String, ByVal arg4 As String) As DataTable
        <OperationContract()>
        Function GetLimitBreachesSingleFund(ByVal DT As DataTable, ByVal FundCode As String) As DataTable
        ''' <summary>
        ''' The three manual-event reads return the table type UpdateBoEqtEvtDeclareManualTrn
        ''' accepts.
        ''' </summary>
        <OperationContract()>
        Function GetManualByEventID(ByVal qEvtID As String) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable
        <OperationContract()>
        Function GetManualbyExDate(ByVal LstBoBizDate As Date) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable
        <OperationContract()>
        Function GetManualbyUploadDate(ByVal LstBoBizDate As Date) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable
        ''' <summary>
        ''' Returns the margin table type that UpdateSecurityMarginCat accepts.
        ''' </summary>
        <OperationContract()>
        Function GetMarginByDateStockNCat(ByVal DateValue As Date, ByVal StockCode As String, ByVal Category As String, ByVal Currency As String) As dsSDFEquity.aaAAASecurityMarginCatSdfDataTable
        <OperationContract()>
        Function GetMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date, ByVal ProductType As String, ByVal IndexBenchmark As String) As DsProEqtFo.pBoAAAPositionMstHstSelectByFundViewDataTable
        <OperationContract()>
        Function GetMstStockView(ByVal StockCode As String, ByVal GetBoBizDate As Date) As DsProEqtFo.BoAAAPositionMstHstSelectByStockViewDataTable
        ''' <summary>
        ''' Decimal here, while GetTotalNAVByFundGrpDate returns Double.
        ''' </summary>
        <OperationContract()>
        Function GetNAVByFund(ByVal FundCode As String) As Decimal
        ''' <summary>
        ''' Returns the one-column NAV table; date comes first, despite the name ordering fund
        ''' before date.
        ''' </summary>
        <OperationContract()>
        Function GetNAVTWRRByFundDate(ByVal GetBoBizDate As Date, ByVal qFundCode As String) As DsProGenBo.BoAAANavTwrrHstDataTable
        <OperationContract()>
        Function GetOrderDataTableForAllocation(ByVal Result As String, ByVal IsReAllocation As Boolean) As DataTable
        <OperationContract()>
        Function GetOrderDataTableForAmendment(ByVal RefNo As String) As DataTable
        <OperationContract()>
        Function GetPoolFundAllocationSummary() As DsProEqtFo.PoolFundAllocationSummaryDataTable
        ''' <summary>
        ''' A Strategy String, then arg1 as Integer and arg2 as String.
        ''' </summary>
        <OperationContract()>
        Function GetPoolFundCashAvailable(ByVal Strategy As String, ByVal arg1 As Integer, ByVal arg2 As String) As Decimal
        ''' <summary>
        ''' Nine positional parameters; the _Sell variant inserts StockCode after TotalExpenses,
        ''' moving ExchangeRate and every later argument one place.
        ''' </summary>
        <OperationContract()>
        Function GetPoolFundCashAvailableListing(ByVal Strategy As String, ByVal CashPct As String, ByVal TotalUnitDone As Double, ByVal Price As Double, ByVal TotalExpenses As Double, ByVal ExchangeRate As Double, ByVal TotalNetProceed As Double, ByVal SubPoolList As String, ByVal SubPoolAllocation As String) As DsProEqtFo.PoolFundCashAvailable_ListingDataTable
        <OperationContract()>
        Function GetPoolFundCashAvailableListing_Sell(ByVal Strategy As String, ByVal CashPct As String, ByVal TotalUnitDone As Double, ByVal Price As Double, ByVal TotalExpenses As Double, ByVal StockCode As String, ByVal ExchangeRate As Double, ByVal TotalNetProceed As Double, ByVal SubPoolList As String, ByVal SubPoolAllocation As String) As DsProEqtFo.PoolFundCashAvailable_Listing_SellDataTable
        ''' <summary>
        ''' Decimal holding, unlike the Double from GetCurrentHolding.
        ''' </summary>
        <OperationContract()>
        Function GetPoolRTCCurrentHolding(ByVal qFundCode As String, ByVal Sec As String) As Decimal
        <OperationContract()>
        Function GetPoolRTCFundView(ByVal FundCode As String) As DsProEqtFo.PoolRTCFundViewDataTable
        ''' <summary>
        ''' Returns the ten-column price alert view; arg1 is a Boolean between FundCode and U_ID.
        ''' </summary>
        <OperationContract()>
        Function GetPriceAlertView(ByVal FundCode As String, ByVal arg1 As Boolean, ByVal U_ID As String) As DsProEqtFo.sp_GetPriceAlertViewDataTable
        <OperationContract()>
        Function GetRadarStockOrderByFund_View(ByVal FundCode As String) As DataTable
        <OperationContract()>
        Function GetRTCHoldingSummary(ByVal ChkCmbStrategy As String, ByVal FundCode As String) As DsProEqtFo.GetRTCHoldingSummaryDataTable
        <OperationContract()>
        Function GetRTCOrderList(ByVal StockCode As String) As DsProEqtFo.RTCOrderListDataTable
        ''' <summary>
        ''' Integer result keyed by StockCode.
        ''' </summary>
        <OperationContract()>
        Function GetSettlementLength(ByVal StockCode As String) As Integer
        ''' <summary>
        ''' StockCode comes before FundCode here, the reverse of GetCurrentHolding.
        ''' </summary>
        <OperationContract()>
        Function GetSingleStockPriceSingleFund(ByVal StockCode As String, ByVal FundCode As String) As Decimal
        <OperationContract()>
        Function GetStockDetails(ByVal Stock As String, ByVal BuySell As String) As DataTable
        ''' <summary>
        ''' Shares (StockCode, BuySell) with GetSubPoolFundCashAvailableOrHolding, which returns a
        ''' Decimal instead of a table.
        ''' </summary>
        <OperationContract()>
        Function GetSubPoolFundAllocationView(ByVal StockCode As String, ByVal BuySell As String) As DsProEqtFo.sp_PoolSubPoolAllocationDataTable
        <OperationContract()>
        Function GetSubPoolFundCashAvailableOrHolding(ByVal StockCode As String, ByVal BuySell As String) As Decimal
        ''' <summary>
        ''' Double total; date first, then FundGrpCode.
        ''' </summary>
        <OperationContract()>
        Function GetTotalNAVByFundGrpDate(ByVal BoBizDate As Date, ByVal FundGrpCode As String) As Double
        <OperationContract()>
        Function GetVetoMultiFund(ByVal DT As DataTable, ByVal Sec As String, ByVal arg2 As Boolean) As DataTable
        ''' <summary>
        ''' ByRef makes ErrMsgImp an in/out parameter: its value goes out in the request and the
        ''' service's value comes back in the reply.
        ''' </summary>
        <OperationContract()>
        Function ImportManualEventDec(ByRef ErrMsgImp As String) As Boolean
        ''' <summary>
        ''' Boolean result; the DataTable argument reaches the service as a serialized copy.
        ''' </summary>
        <OperationContract()>
        Function SaveOrderSingleFund(ByVal DT As DataTable, ByVal FundCode As String) As Boolean
        ''' <summary>
        ''' Takes an untyped DataTable plus StockCode, Strategy and a Double ExchangeRate.
        ''' </summary>
        <OperationContract()>
        Function SaveRTCAllocation(ByVal tableValue As DataTable, ByVal StockCode As String, ByVal Strategy As String, ByVal ExchangeRate As Double) As Boolean
        <OperationContract()>
        Sub UpdateAllocatedPoolTradeByMultipleStkTrnID(ByVal SelectedTranList As String)
        ''' <summary>
        ''' Update operations take whole typed tables; each is serialized into the request with its
        ''' rows.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBoEqtEvtDeclareManualTrn(ByVal DT As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable)
        <OperationContract()>
        Sub UpdateEqtPositionMst_Broker(ByVal dsHolding As DsProEqtFo.FoEqtPositionMst_BrokerDataTable)
        <OperationContract()>
        Sub UpdateFoEqtBatchTran(ByVal FoEqtBatchTrnDetails As DsProEqtFo.FoEqtBatchTrnDataTable)
        ''' <summary>
        ''' The only update returning a Boolean; the other updates are Subs.
        ''' </summary>
        <OperationContract()>
        Function UpdateFoEqtPositionTrn(ByVal OrderData As DsProEqtFo.FoEqtPositionTrnDataTable) As Boolean
        <OperationContract()>
        Sub UpdateFoEqtPositionTrnHst(ByVal FO_Radar_AllocEqt_Hst As DsProEqtFo.FoEqtPositionTrnHstDataTable)
        <OperationContract()>
        Sub UpdateFoEqtPriceAlertSdf(ByVal FoEqtPriceAlertSdf As DsProEqtFo.FoEqtPriceAlertSdfDataTable)
        <OperationContract()>
        Sub UpdateSecurityMarginCat(ByVal DT As dsSDFEquity.aaAAASecurityMarginCatSdfDataTable)
        ''' <summary>
        ''' Parameterless Boolean generator, alongside CheckExistStrategyOrder and
        ''' DeleteStrategyOrders.
        ''' </summary>
        <OperationContract()>
        Function GenerateStrategyOrder() As Boolean
        <OperationContract()>
        Function GetPoolOrderSummary() As DsProEqtFo.PoolOrderSummaryDataTable
        ''' <summary>
        ''' Parameterless reads return typed tables; the batch table matches UpdateFoEqtBatchTran's
        ''' parameter.
        ''' </summary>
        <OperationContract()>
        Function GetFoEqtBatchTrn() As DsProEqtFo.FoEqtBatchTrnDataTable
        <OperationContract()>
        Function GetFoEqtPositionTrn_Instruction() As DsProEqtFo.FoEqtPositionTrn_InstructionDataTable
        ''' <summary>
        ''' The bond instruction table is read through this equity-named service like the others.
        ''' </summary>
        <OperationContract()>
        Function GetFoBndPositionTrn_Instruction() As DsProEqtFo.FoBndPositionTrn_InstructionDataTable
    End Interface

End Namespace
