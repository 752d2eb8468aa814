' Stand-in for the RadarStockService client of the RS_RadarStock service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarStock

    Partial Public Class RadarStockServiceClient
        Inherits ClientBase(Of IRadarStockService)
        Implements IRadarStockService

        ''' <summary>
        ''' Binding and address come from the caller, so no configuration endpoint is looked up; the
        ''' channel opens implicitly on the first call if Open was not called.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Blocks until the service replies; a CommunicationException or TimeoutException can leave
        ''' the client Faulted, after which it must be aborted and replaced.
        ''' </summary>
        Public Sub AddRTCOrder(ByVal FundCode As String, ByVal qStockCode As String, ByVal UnitFaceValue As Double, ByVal PriceCurr As Double, ByVal Withdrawal As Boolean) Implements IRadarStockService.AddRTCOrder
            Channel.AddRTCOrder(FundCode, qStockCode, UnitFaceValue, PriceCurr, Withdrawal)
        End Sub

        ''' <summary>
        ''' Goes straight to Channel, so each call is a network round trip with no caching.
        ''' </summary>
        Public Function CheckExistStrategyOrder() As Boolean Implements IRadarStockService.CheckExistStrategyOrder
            Return Channel.CheckExistStrategyOrder()
        End Function

        ''' <summary>
        ''' FundCode passes through unchanged; any check on it happens only on the service.
        ''' </summary>
        Public Function CheckExistWithdrawalOrder(ByVal FundCode As String) As Boolean Implements IRadarStockService.CheckExistWithdrawalOrder
            Return Channel.CheckExistWithdrawalOrder(FundCode)
        End Function

        ''' <summary>
        ''' The Integer comes back as the service sent it; this wrapper adds no default when the
        ''' call fails.
        ''' </summary>
        Public Function CheckPendingPoolAllocationCount() As Integer Implements IRadarStockService.CheckPendingPoolAllocationCount
            Return Channel.CheckPendingPoolAllocationCount()
        End Function

        ''' <summary>
        ''' A Sub that still waits for the reply, so service errors surface here as exceptions.
        ''' </summary>
        Public Sub ClearOutdatedManualEvent(ByVal LstBoBizDate As Date) Implements IRadarStockService.ClearOutdatedManualEvent
            Channel.ClearOutdatedManualEvent(LstBoBizDate)
        End Sub

        ''' <summary>
        ''' Uses the same argument pair as GetCTMDownloadTradeCountByBrokerByCycle below.
        ''' </summary>
        Public Sub DeleteAllCTMDownloadByBrokerByCycle(ByVal qCPCode As String, ByVal LocalForeign As Integer) Implements IRadarStockService.DeleteAllCTMDownloadByBrokerByCycle
            Channel.DeleteAllCTMDownloadByBrokerByCycle(qCPCode, LocalForeign)
        End Sub

        ''' <summary>
        ''' No arguments and no return; completion is known only by the call returning without an
        ''' exception.
        ''' </summary>
        Public Sub DeleteAllFoEqtPositionTrn() Implements IRadarStockService.DeleteAllFoEqtPositionTrn
            Channel.DeleteAllFoEqtPositionTrn()
        End Sub

        ''' <summary>
        ''' Same pattern: the caller can't tell what was removed, since nothing comes back.
        ''' </summary>
        Public Sub DeleteAllTran() Implements IRadarStockService.DeleteAllTran
            Channel.DeleteAllTran()
        End Sub

        ''' <summary>
        ''' Forwards qEvtID as given; an unmatched ID is handled only by the service.
        ''' </summary>
        Public Sub DeleteManualEventByEvtID(ByVal qEvtID As String) Implements IRadarStockService.DeleteManualEventByEvtID
            Channel.DeleteManualEventByEvtID(qEvtID)
        End Sub

        ''' <summary>
        ''' Argument order is date, stock, category, currency, matching GetMarginByDateStockNCat.
        ''' </summary>
        Public Sub DeleteMarginByDateStockNCat(ByVal HistoryDate As Date, ByVal qStockCode As String, ByVal StockCategory As String, ByVal Currency As String) Implements IRadarStockService.DeleteMarginByDateStockNCat
            Channel.DeleteMarginByDateStockNCat(HistoryDate, qStockCode, StockCategory, Currency)
        End Sub

        ''' <summary>
        ''' Stock and SS pass positionally; the wrapper checks neither.
        ''' </summary>
        Public Sub DeletePoolAllocationByStock_TrnCode(ByVal Stock As String, ByVal SS As String) Implements IRadarStockService.DeletePoolAllocationByStock_TrnCode
            Channel.DeletePoolAllocationByStock_TrnCode(Stock, SS)
        End Sub

        ''' <summary>
        ''' Pairs with CheckExistStrategyOrder and GenerateStrategyOrder, all parameterless.
        ''' </summary>
        Public Sub DeleteStrategyOrders() Implements IRadarStockService.DeleteStrategyOrders
            Channel.DeleteStrategyOrders()
        End Sub

        ''' <summary>
        ''' Forwards FundCode only; CheckExistWithdrawalOrder uses the same key.
        ''' </summary>
        Public Sub DeleteWithdrawalOrders(ByVal FundCode As String) Implements IRadarStockService.DeleteWithdrawalOrders
            Channel.DeleteWithdrawalOrders(FundCode)
        End Sub

        ''' <summary>
        ''' The typed table is serialized into the request, so later changes to the caller's copy do
        ''' not reach the service.
        ''' </summary>
        Public Sub GenerateAdhocBuyOrder(ByVal DTFundListWithCash As DsProEqtFo.GenFundListWithCashAvailableDataTable, ByVal Sec As String, ByVal Quantity As String, ByVal nPerFund As Double, ByVal LastPrice As String) Implements IRadarStockService.GenerateAdhocBuyOrder
            Channel.GenerateAdhocBuyOrder(DTFundListWithCash, Sec, Quantity, nPerFund, LastPrice)
        End Sub

        ''' <summary>
        ''' Forwards both Doubles positionally; nothing here validates them.
        ''' </summary>
        Public Sub GenerateAdhocSellOrder(ByVal ChkCmbStrategy As String, ByVal StockCode As String, ByVal SellQtyAmt As Double, ByVal SellQty As Double) Implements IRadarStockService.GenerateAdhocSellOrder
            Channel.GenerateAdhocSellOrder(ChkCmbStrategy, StockCode, SellQtyAmt, SellQty)
        End Sub

        ''' <summary>
        ''' Completes only when the service replies, like every Sub in this client.
        ''' </summary>
        Public Sub GenerateFullWithdrawalOrders(ByVal FundCode As String) Implements IRadarStockService.GenerateFullWithdrawalOrders
            Channel.GenerateFullWithdrawalOrders(FundCode)
        End Sub

        ''' <summary>
        ''' The returned table is a new deserialized instance, ready to pass to
        ''' GenerateAdhocBuyOrder.
        ''' </summary>
        Public Function GenFundListWithCashAvailable(ByVal ChkCmbStrategy As String, ByVal Sec As String) As DsProEqtFo.GenFundListWithCashAvailableDataTable Implements IRadarStockService.GenFundListWithCashAvailable
            Return Channel.GenFundListWithCashAvailable(ChkCmbStrategy, Sec)
        End Function

        ''' <summary>
        ''' Double result; converting it to Decimal for money arithmetic is left to the caller.
        ''' </summary>
        Public Function GetAvgCostFCEQT_ByDateFundGrpStock(ByVal GetBoBizDate As Date, ByVal FundGrpCode As String, ByVal qStockCode As String) As Double Implements IRadarStockService.GetAvgCostFCEQT_ByDateFundGrpStock
            Return Channel.GetAvgCostFCEQT_ByDateFundGrpStock(GetBoBizDate, FundGrpCode, qStockCode)
        End Function

        ''' <summary>
        ''' Two arguments only: date then stock.
        ''' </summary>
        Public Function GetAvgCostSCByAllFundDateStock(ByVal GetBoBizDate As Date, ByVal Stock As String) As Double Implements IRadarStockService.GetAvgCostSCByAllFundDateStock
            Return Channel.GetAvgCostSCByAllFundDateStock(GetBoBizDate, Stock)
        End Function

        ''' <summary>
        ''' Same order as the fund-group variant: date, fund, stock.
        ''' </summary>
        Public Function GetAvgCostSCByDateFundStock(ByVal GetBoBizDate As Date, ByVal qFundCode As String, ByVal StockCode As String) As Double Implements IRadarStockService.GetAvgCostSCByDateFundStock
            Return Channel.GetAvgCostSCByDateFundStock(GetBoBizDate, qFundCode, StockCode)
        End Function

        ''' <summary>
        ''' The result is a fresh typed table each call, not linked to earlier results.
        ''' </summary>
        Public Function GetBloombergExport(ByVal Stock As String) As DsProEqtFo.BloombergOrderExportDataTable Implements IRadarStockService.GetBloombergExport
            Return Channel.GetBloombergExport(Stock)
        End Function

        ''' <summary>
        ''' Returns the eleven-column view; Unit is its only Decimal column.
        ''' </summary>
        Public Function GetBrokerViewByStockCode(ByVal StockCode As String) As DsProEqtFo.sp_FoEqtHoldingMst_BrokerViewDataTable Implements IRadarStockService.GetBrokerViewByStockCode
            Return Channel.GetBrokerViewByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' All ten arguments pass through positionally, so a swapped Decimal pair would compile and
        ''' reach the service unnoticed.
        ''' </summary>
        Public Function GetCalBrokerageFee(ByVal BlockType As String, ByVal FundCode As String, ByVal StockCode As String, ByVal CPCode As String, ByVal MarriedDeal As String, ByVal SpecRate As Decimal, ByVal Amount As Decimal, ByVal NetAmount As Decimal, ByVal Quantity As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalBrokerageFee
            Return Channel.GetCalBrokerageFee(BlockType, FundCode, StockCode, CPCode, MarriedDeal, SpecRate, Amount, NetAmount, Quantity, SettCurrency)
        End Function

        ''' <summary>
        ''' Same argument list as GetCalSalesTax and GetCalVATF.
        ''' </summary>
        Public Function GetCalClearingFee(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalClearingFee
            Return Channel.GetCalClearingFee(IsBlock, qCPCode, qStockCode, AlloPrice, AlloPrice2, SettCurrency)
        End Function

        ''' <summary>
        ''' Forwards the six arguments in the shared fee-calculator order.
        ''' </summary>
        Public Function GetCalSalesTax(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalSalesTax
            Return Channel.GetCalSalesTax(IsBlock, qCPCode, qStockCode, AlloPrice, AlloPrice2, SettCurrency)
        End Function

        ''' <summary>
        ''' ERate sits between AlloPrice2 and SettCurrency, unlike the sibling calculators.
        ''' </summary>
        Public Function GetCalStampDutyFee(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal ERate As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalStampDutyFee
            Return Channel.GetCalStampDutyFee(IsBlock, qCPCode, qStockCode, AlloPrice, AlloPrice2, ERate, SettCurrency)
        End Function

        ''' <summary>
        ''' BuySell comes first here, so copying a call from a sibling calculator shifts every
        ''' argument.
        ''' </summary>
        Public Function GetCalTransactionLevy(ByVal BuySell As String, ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalTransactionLevy
            Return Channel.GetCalTransactionLevy(BuySell, IsBlock, qCPCode, qStockCode, AlloPrice, AlloPrice2, SettCurrency)
        End Function

        ''' <summary>
        ''' Decimal result from the service, returned unrounded by this wrapper.
        ''' </summary>
        Public Function GetCalVATF(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalVATF
            Return Channel.GetCalVATF(IsBlock, qCPCode, qStockCode, AlloPrice, AlloPrice2, SettCurrency)
        End Function

        ''' <summary>
        ''' Returns the count for the same broker/cycle key the CTM delete takes.
        ''' </summary>
        Public Function GetCTMDownloadTradeCountByBrokerByCycle(ByVal qCPCode As String, ByVal LocalForeign As Integer) As Integer Implements IRadarStockService.GetCTMDownloadTradeCountByBrokerByCycle
            Return Channel.GetCTMDownloadTradeCountByBrokerByCycle(qCPCode, LocalForeign)
        End Function

        ''' <summary>
        ''' Double holding; GetPoolRTCCurrentHolding returns Decimal, so mixing them needs a
        ''' conversion.
        ''' </summary>
        Public Function GetCurrentHolding(ByVal FundCode As String, ByVal StockCode As String) As Double Implements IRadarStockService.GetCurrentHolding
            Return Channel.GetCurrentHolding(FundCode, StockCode)
        End Function

        ''' <summary>
        ''' The trade date is the only input.
        ''' </summary>
        Public Function GetCurrentPurchaseLevel(ByVal DtTradeDate As Date) As Double Implements IRadarStockService.GetCurrentPurchaseLevel
            Return Channel.GetCurrentPurchaseLevel(DtTradeDate)
        End Function

        ''' <summary>
        ''' Parameterless Double lookup.
        ''' </summary>
        Public Function GetCurrentThresholdTierAmt() As Double Implements IRadarStockService.GetCurrentThresholdTierAmt
            Return Channel.GetCurrentThresholdTierAmt()
        End Function

        ''' <summary>
        ''' The only member whose result is a bare String.
        ''' </summary>
        Public Function GetExchangeByStockCode(ByVal StockCode As String) As String Implements IRadarStockService.GetExchangeByStockCode
            Return Channel.GetExchangeByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' DT travels by value; read the returned table for the service's output, since the
        ''' argument object is left as it was.
        ''' </summary>
        Public Function GetExchangeRateMultiFund(ByVal DT As DataTable, ByVal Sec As String, ByVal BuySell As String, ByVal DtTradeDate As Date) As DataTable Implements IRadarStockService.GetExchangeRateMultiFund
            Return Channel.GetExchangeRateMultiFund(DT, Sec, BuySell, DtTradeDate)
        End Function

        ''' <summary>
        ''' Untyped DataTable arguments must have a TableName set, or DataTable serialization throws
        ''' before the request is sent.
        ''' </summary>
        Public Function GetExchangeRateSingleFund(ByVal DT As DataTable, ByVal FundCode As String, ByVal TradeDate As Date) As DataTable Implements IRadarStockService.GetExchangeRateSingleFund
            Return Channel.GetExchangeRateSingleFund(DT, FundCode, TradeDate)
        End Function

        ''' <summary>
        ''' Single-row variant: the same DataTable round trip, narrowed by fund and stock.
        ''' </summary>
        Public Function GetExchangeRateSingleRow(ByVal DT As DataTable, ByVal FundCode As String, ByVal qStockCode As String, ByVal TradeDate As Date) As DataTable Implements IRadarStockService.GetExchangeRateSingleRow
            Return Channel.GetExchangeRateSingleRow(DT, FundCode, qStockCode, TradeDate)
        End Function

        ''' <summary>
        ''' Returns the two-column stock list table with no filter.
        ''' </summary>
        Public Function GetFoEqtAmendmentStockList() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtAmendmentStockList
            Return Channel.GetFoEqtAmendmentStockList()
        End Function

        ''' <summary>
        ''' Same return type as the amendment list, so one binding can show either.
        ''' </summary>
        Public Function GetFoEqtCancellationStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtCancellationStockList_CD
            Return Channel.GetFoEqtCancellationStockList_CD()
        End Function

        ''' <summary>
        ''' Also yields the StockName/qStockCode table.
        ''' </summary>
        Public Function GetFoEqtCombinationStockList() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtCombinationStockList
            Return Channel.GetFoEqtCombinationStockList()
        End Function

        ''' <summary>
        ''' BreachID selects rows; the result type is the one UpdateFoEqtPositionTrn accepts.
        ''' </summary>
        Public Function GetFoEqtOrderByAlloBreachID(ByVal BreachID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderByAlloBreachID
            Return Channel.GetFoEqtOrderByAlloBreachID(BreachID)
        End Function

        ''' <summary>
        ''' Same signature as the allocation-breach lookup; only the operation differs.
        ''' </summary>
        Public Function GetFoEqtOrderByOrderBreachID(ByVal BreachID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderByOrderBreachID
            Return Channel.GetFoEqtOrderByOrderBreachID(BreachID)
        End Function

        ''' <summary>
        ''' Returns the CPName/qCPCode table for one stock.
        ''' </summary>
        Public Function GetFoEqtOrderData_BrokerByStock(ByVal Stock As String) As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectByBrokerDataTable Implements IRadarStockService.GetFoEqtOrderData_BrokerByStock
            Return Channel.GetFoEqtOrderData_BrokerByStock(Stock)
        End Function

        ''' <summary>
        ''' Result rows come back as a new FoEqtPositionTrnDataTable each call.
        ''' </summary>
        Public Function GetFoEqtOrderDataByAmendment_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByAmendment_CD
            Return Channel.GetFoEqtOrderDataByAmendment_CD(StockCode)
        End Function

        ''' <summary>
        ''' Keyed by StockCode like the amendment variant.
        ''' </summary>
        Public Function GetFoEqtOrderDataByCancellation_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByCancellation_CD
            Return Channel.GetFoEqtOrderDataByCancellation_CD(StockCode)
        End Function

        ''' <summary>
        ''' A single OrderId String selects the rows.
        ''' </summary>
        Public Function GetFoEqtOrderDataByOrderID(ByVal OrderId As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByOrderID
            Return Channel.GetFoEqtOrderDataByOrderID(OrderId)
        End Function

        ''' <summary>
        ''' Keyed by OrderGrpID.
        ''' </summary>
        Public Function GetFoEqtOrderDataByOrdGrpID(ByVal OrderGrpID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByOrdGrpID
            Return Channel.GetFoEqtOrderDataByOrdGrpID(OrderGrpID)
        End Function

        ''' <summary>
        ''' Same shape as the amendment and cancellation reads.
        ''' </summary>
        Public Function GetFoEqtOrderDataByReAllocation_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByReAllocation_CD
            Return Channel.GetFoEqtOrderDataByReAllocation_CD(StockCode)
        End Function

        ''' <summary>
        ''' Stock, Broker and SS are all Strings in that order; the compiler cannot catch a swap.
        ''' </summary>
        Public Function GetFoEqtOrderDataByStock_Broker_TranType(ByVal Stock As String, ByVal Broker As String, ByVal SS As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByStock_Broker_TranType
            Return Channel.GetFoEqtOrderDataByStock_Broker_TranType(Stock, Broker, SS)
        End Function

        ''' <summary>
        ''' StockCode-keyed read returning the position table type.
        ''' </summary>
        Public Function GetFoEqtOrderDataByStockCode_Allo_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByStockCode_Allo_CD
            Return Channel.GetFoEqtOrderDataByStockCode_Allo_CD(StockCode)
        End Function

        ''' <summary>
        ''' Parameterless; returns the two-column stock list.
        ''' </summary>
        Public Function GetFoEqtOrderStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtOrderStockList_CD
            Return Channel.GetFoEqtOrderStockList_CD()
        End Function

        ''' <summary>
        ''' The Boolean flag is the only filter; the result fits UpdateEqtPositionMst_Broker.
        ''' </summary>
        Public Function GetFoEqtPositionMst_BrokerByStartFlag(ByVal StartFlag As Boolean) As DsProEqtFo.FoEqtPositionMst_BrokerDataTable Implements IRadarStockService.GetFoEqtPositionMst_BrokerByStartFlag
            Return Channel.GetFoEqtPositionMst_BrokerByStartFlag(StartFlag)
        End Function

        ''' <summary>
        ''' Broker code, trade date and Integer cycle pass through in that order.
        ''' </summary>
        Public Function GetFoEqtPositionTrn_CTM_Broker_Date_Cycle(ByVal qCPCode As String, ByVal DtTradeDate As Date, ByVal LocalForeign As Integer) As DsProEqtFo.FoEqtPositionTrn_CTMDataTable Implements IRadarStockService.GetFoEqtPositionTrn_CTM_Broker_Date_Cycle
            Return Channel.GetFoEqtPositionTrn_CTM_Broker_Date_Cycle(qCPCode, DtTradeDate, LocalForeign)
        End Function

        ''' <summary>
        ''' No arguments.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByActive() As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByActive
            Return Channel.GetFoEqtPositionTrnByActive()
        End Function

        ''' <summary>
        ''' Stock then OmnibusGroup.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByAll_F(ByVal Stock As String, ByVal OmnibusGroup As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByAll_F
            Return Channel.GetFoEqtPositionTrnByAll_F(Stock, OmnibusGroup)
        End Function

        ''' <summary>
        ''' Three Strings, fund then stock then counterparty, all positional.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByFundStockCP(ByVal qFundCode As String, ByVal qStockCode As String, ByVal CounterParty As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByFundStockCP
            Return Channel.GetFoEqtPositionTrnByFundStockCP(qFundCode, qStockCode, CounterParty)
        End Function

        ''' <summary>
        ''' The whole selection travels as one String; its format is set by the service.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByMultipleStkTrnID(ByVal SelectedTranList As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByMultipleStkTrnID
            Return Channel.GetFoEqtPositionTrnByMultipleStkTrnID(SelectedTranList)
        End Function

        ''' <summary>
        ''' Same arguments as the history variant below, which returns the Hst table instead.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByOrdGrpID_OmnibusFundGrpCode(ByVal qBlockID As String, ByVal qFundCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByOrdGrpID_OmnibusFundGrpCode
            Return Channel.GetFoEqtPositionTrnByOrdGrpID_OmnibusFundGrpCode(qBlockID, qFundCode)
        End Function

        ''' <summary>
        ''' Forwards qAllocationID unchanged.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByqStkTrnID(ByVal qAllocationID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByqStkTrnID
            Return Channel.GetFoEqtPositionTrnByqStkTrnID(qAllocationID)
        End Function

        ''' <summary>
        ''' StockCode-keyed read of all matching rows.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByStockCode(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByStockCode
            Return Channel.GetFoEqtPositionTrnByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' Same key as GetFoEqtPositionTrnByStockCode under a different operation.
        ''' </summary>
        Public Function GetFoEqtPositionTrnByStockCode_Active(ByVal Stock As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByStockCode_Active
            Return Channel.GetFoEqtPositionTrnByStockCode_Active(Stock)
        End Function

        ''' <summary>
        ''' CAClass plus a business date.
        ''' </summary>
        Public Function GetFoEqtPositionTrnForTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnForTranApproval
            Return Channel.GetFoEqtPositionTrnForTranApproval(CAClass, DtBizDate)
        End Function

        ''' <summary>
        ''' Returns the history table type accepted by UpdateFoEqtPositionTrnHst.
        ''' </summary>
        Public Function GetFoEqtPositionTrnHstByOrdGrpID_OmnibusFundGrpCode(ByVal qBlockID As String, ByVal qFundCode As String) As DsProEqtFo.FoEqtPositionTrnHstDataTable Implements IRadarStockService.GetFoEqtPositionTrnHstByOrdGrpID_OmnibusFundGrpCode
            Return Channel.GetFoEqtPositionTrnHstByOrdGrpID_OmnibusFundGrpCode(qBlockID, qFundCode)
        End Function

        ''' <summary>
        ''' History lookup by the same key as GetFoEqtPositionTrnByqStkTrnID.
        ''' </summary>
        Public Function GetFoEqtPositionTrnHstByqStkTrnID(ByVal qAllocationID As String) As DsProEqtFo.FoEqtPositionTrnHstDataTable Implements IRadarStockService.GetFoEqtPositionTrnHstByqStkTrnID
            Return Channel.GetFoEqtPositionTrnHstByqStkTrnID(qAllocationID)
        End Function

        ''' <summary>
        ''' StockCode then TransactionType.
        ''' </summary>
        Public Function GetFoEqtPositionTrnPoolAllocationList(ByVal StockCode As String, ByVal TransactionType As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnPoolAllocationList
            Return Channel.GetFoEqtPositionTrnPoolAllocationList(StockCode, TransactionType)
        End Function

        ''' <summary>
        ''' Returns the table UpdateFoEqtPriceAlertSdf accepts, so a fetch-edit-update round trip
        ''' fits.
        ''' </summary>
        Public Function GetFoEqtPriceAlertSdfByUser(ByVal U_ID As String) As DsProEqtFo.FoEqtPriceAlertSdfDataTable Implements IRadarStockService.GetFoEqtPriceAlertSdfByUser
            Return Channel.GetFoEqtPriceAlertSdfByUser(U_ID)
        End Function

        ''' <summary>
        ''' Narrows the per-user read to one SecCode.
        ''' </summary>
        Public Function GetFoEqtPriceAlertSdfByUserByStock(ByVal U_ID As String, ByVal SecCode As String) As DsProEqtFo.FoEqtPriceAlertSdfDataTable Implements IRadarStockService.GetFoEqtPriceAlertSdfByUserByStock
            Return Channel.GetFoEqtPriceAlertSdfByUserByStock(U_ID, SecCode)
        End Function

        ''' <summary>
        ''' Parameterless two-column stock list.
        ''' </summary>
        Public Function GetFoEqtReAllocationStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtReAllocationStockList_CD
            Return Channel.GetFoEqtReAllocationStockList_CD()
        End Function

        ''' <summary>
        ''' FundGrpCode then IndexBenchmark.
        ''' </summary>
        Public Function GetFoTransByFundGrp(ByVal FundGrpCode As String, ByVal IndexBenchmark As String) As DsProEqtFo.FoEqtPositionTrn_FundViewByFundGrpDataTable Implements IRadarStockService.GetFoTransByFundGrp
            Return Channel.GetFoTransByFundGrp(FundGrpCode, IndexBenchmark)
        End Function

        ''' <summary>
        ''' Decimal cash figure for one fund and Sec.
        ''' </summary>
        Public Function GetFundCashAvailable(ByVal FundCode As String, ByVal Sec As String) As Decimal Implements IRadarStockService.GetFundCashAvailable
            Return Channel.GetFundCashAvailable(FundCode, Sec)
        End Function

        ''' <summary>
        ''' Returns the withdrawal list table with GrossProceed as Decimal.
        ''' </summary>
        Public Function GetFundWithdrawalList() As DsProEqtFo.sp_PoolWithdrawalListDataTable Implements IRadarStockService.GetFundWithdrawalList
            Return Channel.GetFundWithdrawalList()
        End Function

        ''' <summary>
        ''' ChkCmbMng is forwarded verbatim; its content format is set by the service.
        ''' </summary>
        Public Function GetFundsByFundGrp(ByVal ChkCmbMng As String) As DataTable Implements IRadarStockService.GetFundsByFundGrp
            Return Channel.GetFundsByFundGrp(ChkCmbMng)
        End Function

        ''' <summary>
        ''' Same parameter name and type as the fund-group lookup.
        ''' </summary>
        Public Function GetFundsByManager(ByVal ChkCmbMng As String) As DataTable Implements IRadarStockService.GetFundsByManager
            Return Channel.GetFundsByManager(ChkCmbMng)
        End Function

        ''' <summary>
        ''' Third lookup taking ChkCmbMng.
        ''' </summary>
        Public Function GetFundsByStrategy(ByVal ChkCmbMng As String) As DataTable Implements IRadarStockService.GetFundsByStrategy
            Return Channel.GetFundsByStrategy(ChkCmbMng)
        End Function

        ''' <summary>
        ''' Four Strings forwarded in order.
        ''' </summary>
        Public Function GetFundValidBrokers(ByVal U_ID As String, ByVal FMC As String, ByVal FMCType As String, ByVal Exchange As String) As DataTable Implements IRadarStockService.GetFundValidBrokers
            Return Channel.GetFundValidBrokers(U_ID, FMC, FMCType, Exchange)
        End Function

        ''' <summary>
        ''' The DataTable is fifth of seven arguments, between Stock and the two Booleans.
        ''' </summary>
        Public Function GetLatestLimitEngine(ByVal BS As String, ByVal arg1 As String, ByVal OrderPrice As Double, ByVal Stock As String, ByVal DT As DataTable, ByVal SaveCheck As Boolean, ByVal arg6 As Boolean) As DataTable Implements IRadarStockService.GetLatestLimitEngine
            Return Channel.GetLatestLimitEngine(BS, arg1, OrderPrice, Stock, DT, SaveCheck, arg6)
        End Function

        ''' <summary>
        ''' DT, FundCode, Stock, in that order.
        ''' </summary>
        Public Function GetLatestLimitEngineSingleRow(ByVal DT As DataTable, ByVal FundCode As String, ByVal Stock As String) As DataTable Implements IRadarStockService.GetLatestLimitEngineSingleRow
            Return Channel.GetLatestLimitEngineSingleRow(DT, FundCode, Stock)
        End Function

        ''' <summary>
        ''' Identical signature to the non-batch single-row call.
        ''' </summary>
        Public Function GetLatestLimitEngineSingleRow_Batch(ByVal DT As DataTable, ByVal FundCode As String, ByVal Stock As String) As DataTable Implements IRadarStockService.GetLatestLimitEngineSingleRow_Batch
            Return Channel.GetLatestLimitEngineSingleRow_Batch(DT, FundCode, Stock)
        End Function

        ''' <summary>
        ''' FinalPrice goes as text; converting a Double with ToString uses the current culture, so
        ''' 1.5 may be sent as "1,5".
        ''' </summary>
        Public Function GetLimitBreachesMultiFund(ByVal DT As DataTable, ByVal Stock As String, ByVal Tran As String, ByVal FinalPrice As String, ByVal arg4 As String) As DataTable Implements IRadarStockService.GetLimitBreachesMultiFund
            Return Channel.GetLimitBreachesMultiFund(DT, Stock, Tran, FinalPrice, arg4)
        End Function

        ''' <summary>
        ''' DT and FundCode only.
        ''' </summary>
        Public Function GetLimitBreachesSingleFund(ByVal DT As DataTable, ByVal FundCode As String) As DataTable Implements IRadarStockService.GetLimitBreachesSingleFund
            Return Channel.GetLimitBreachesSingleFund(DT, FundCode)
        End Function

        ''' <summary>
        ''' Returns the manual-event table for one event ID.
        ''' </summary>
        Public Function GetManualByEventID(ByVal qEvtID As String) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable Implements IRadarStockService.GetManualByEventID
            Return Channel.GetManualByEventID(qEvtID)
        End Function

        ''' <summary>
        ''' Same return type as the upload-date read.
        ''' </summary>
        Public Function GetManualbyExDate(ByVal LstBoBizDate As Date) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable Implements IRadarStockService.GetManualbyExDate
            Return Channel.GetManualbyExDate(LstBoBizDate)
        End Function

        ''' <summary>
        ''' Date-keyed read, same table type.
        ''' </summary>
        Public Function GetManualbyUploadDate(ByVal LstBoBizDate As Date) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable Implements IRadarStockService.GetManualbyUploadDate
            Return Channel.GetManualbyUploadDate(LstBoBizDate)
        End Function

        ''' <summary>
        ''' Four arguments, date first.
        ''' </summary>
        Public Function GetMarginByDateStockNCat(ByVal DateValue As Date, ByVal StockCode As String, ByVal Category As String, ByVal Currency As String) As dsSDFEquity.aaAAASecurityMarginCatSdfDataTable Implements IRadarStockService.GetMarginByDateStockNCat
            Return Channel.GetMarginByDateStockNCat(DateValue, StockCode, Category, Currency)
        End Function

        ''' <summary>
        ''' FundGrpCode, then date, then two Strings.
        ''' </summary>
        Public Function GetMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date, ByVal ProductType As String, ByVal IndexBenchmark As String) As DsProEqtFo.pBoAAAPositionMstHstSelectByFundViewDataTable Implements IRadarStockService.GetMstFundView
            Return Channel.GetMstFundView(FundGrpCode, BoBizDate, ProductType, IndexBenchmark)
        End Function

        ''' <summary>
        ''' StockCode then date.
        ''' </summary>
        Public Function GetMstStockView(ByVal StockCode As String, ByVal GetBoBizDate As Date) As DsProEqtFo.BoAAAPositionMstHstSelectByStockViewDataTable Implements IRadarStockService.GetMstStockView
            Return Channel.GetMstStockView(StockCode, GetBoBizDate)
        End Function

        ''' <summary>
        ''' Decimal NAV for one fund.
        ''' </summary>
        Public Function GetNAVByFund(ByVal FundCode As String) As Decimal Implements IRadarStockService.GetNAVByFund
            Return Channel.GetNAVByFund(FundCode)
        End Function

        ''' <summary>
        ''' The result is the one-column NAV table; date is passed first.
        ''' </summary>
        Public Function GetNAVTWRRByFundDate(ByVal GetBoBizDate As Date, ByVal qFundCode As String) As DsProGenBo.BoAAANavTwrrHstDataTable Implements IRadarStockService.GetNAVTWRRByFundDate
            Return Channel.GetNAVTWRRByFundDate(GetBoBizDate, qFundCode)
        End Function

        ''' <summary>
        ''' Result String plus a Boolean switch between allocation and re-allocation.
        ''' </summary>
        Public Function GetOrderDataTableForAllocation(ByVal Result As String, ByVal IsReAllocation As Boolean) As DataTable Implements IRadarStockService.GetOrderDataTableForAllocation
            Return Channel.GetOrderDataTableForAllocation(Result, IsReAllocation)
        End Function

        ''' <summary>
        ''' RefNo is the only input.
        ''' </summary>
        Public Function GetOrderDataTableForAmendment(ByVal RefNo As String) As DataTable Implements IRadarStockService.GetOrderDataTableForAmendment
            Return Channel.GetOrderDataTableForAmendment(RefNo)
        End Function

        ''' <summary>
        ''' Parameterless typed summary.
        ''' </summary>
        Public Function GetPoolFundAllocationSummary() As DsProEqtFo.PoolFundAllocationSummaryDataTable Implements IRadarStockService.GetPoolFundAllocationSummary
            Return Channel.GetPoolFundAllocationSummary()
        End Function

        ''' <summary>
        ''' arg1 is an Integer in the middle.
        ''' </summary>
        Public Function GetPoolFundCashAvailable(ByVal Strategy As String, ByVal arg1 As Integer, ByVal arg2 As String) As Decimal Implements IRadarStockService.GetPoolFundCashAvailable
            Return Channel.GetPoolFundCashAvailable(Strategy, arg1, arg2)
        End Function

        ''' <summary>
        ''' Nine arguments forwarded positionally; the _Sell variant below differs only by
        ''' StockCode.
        ''' </summary>
        Public Function GetPoolFundCashAvailableListing(ByVal Strategy As String, ByVal CashPct As String, ByVal TotalUnitDone As Double, ByVal Price As Double, ByVal TotalExpenses As Double, ByVal ExchangeRate As Double, ByVal TotalNetProceed As Double, ByVal SubPoolList As String, ByVal SubPoolAllocation As String) As DsProEqtFo.PoolFundCashAvailable_ListingDataTable Implements IRadarStockService.GetPoolFundCashAvailableListing
            Return Channel.GetPoolFundCashAvailableListing(Strategy, CashPct, TotalUnitDone, Price, TotalExpenses, ExchangeRate, TotalNetProceed, SubPoolList, SubPoolAllocation)
        End Function

        ''' <summary>
        ''' StockCode sits sixth here, so ExchangeRate moves to seventh compared with the buy
        ''' listing.
        ''' </summary>
        Public Function GetPoolFundCashAvailableListing_Sell(ByVal Strategy As String, ByVal CashPct As String, ByVal TotalUnitDone As Double, ByVal Price As Double, ByVal TotalExpenses As Double, ByVal StockCode As String, ByVal ExchangeRate As Double, ByVal TotalNetProceed As Double, ByVal SubPoolList As String, ByVal SubPoolAllocation As String) As DsProEqtFo.PoolFundCashAvailable_Listing_SellDataTable Implements IRadarStockService.GetPoolFundCashAvailableListing_Sell
            Return Channel.GetPoolFundCashAvailableListing_Sell(Strategy, CashPct, TotalUnitDone, Price, TotalExpenses, StockCode, ExchangeRate, TotalNetProceed, SubPoolList, SubPoolAllocation)
        End Function

        ''' <summary>
        ''' Decimal holding, fund then Sec.
        ''' </summary>
        Public Function GetPoolRTCCurrentHolding(ByVal qFundCode As String, ByVal Sec As String) As Decimal Implements IRadarStockService.GetPoolRTCCurrentHolding
            Return Channel.GetPoolRTCCurrentHolding(qFundCode, Sec)
        End Function

        ''' <summary>
        ''' Single FundCode filter.
        ''' </summary>
        Public Function GetPoolRTCFundView(ByVal FundCode As String) As DsProEqtFo.PoolRTCFundViewDataTable Implements IRadarStockService.GetPoolRTCFundView
            Return Channel.GetPoolRTCFundView(FundCode)
        End Function

        ''' <summary>
        ''' FundCode, the Boolean arg1, then U_ID.
        ''' </summary>
        Public Function GetPriceAlertView(ByVal FundCode As String, ByVal arg1 As Boolean, ByVal U_ID As String) As DsProEqtFo.sp_GetPriceAlertViewDataTable Implements IRadarStockService.GetPriceAlertView
            Return Channel.GetPriceAlertView(FundCode, arg1, U_ID)
        End Function

        ''' <summary>
        ''' Untyped result; its columns are whatever the service sends.
        ''' </summary>
        Public Function GetRadarStockOrderByFund_View(ByVal FundCode As String) As DataTable Implements IRadarStockService.GetRadarStockOrderByFund_View
            Return Channel.GetRadarStockOrderByFund_View(FundCode)
        End Function

        ''' <summary>
        ''' Strategy selection then FundCode.
        ''' </summary>
        Public Function GetRTCHoldingSummary(ByVal ChkCmbStrategy As String, ByVal FundCode As String) As DsProEqtFo.GetRTCHoldingSummaryDataTable Implements IRadarStockService.GetRTCHoldingSummary
            Return Channel.GetRTCHoldingSummary(ChkCmbStrategy, FundCode)
        End Function

        ''' <summary>
        ''' StockCode-keyed typed list.
        ''' </summary>
        Public Function GetRTCOrderList(ByVal StockCode As String) As DsProEqtFo.RTCOrderListDataTable Implements IRadarStockService.GetRTCOrderList
            Return Channel.GetRTCOrderList(StockCode)
        End Function

        ''' <summary>
        ''' Integer length for one stock.
        ''' </summary>
        Public Function GetSettlementLength(ByVal StockCode As String) As Integer Implements IRadarStockService.GetSettlementLength
            Return Channel.GetSettlementLength(StockCode)
        End Function

        ''' <summary>
        ''' Decimal; stock before fund, the reverse of GetCurrentHolding.
        ''' </summary>
        Public Function GetSingleStockPriceSingleFund(ByVal StockCode As String, ByVal FundCode As String) As Decimal Implements IRadarStockService.GetSingleStockPriceSingleFund
            Return Channel.GetSingleStockPriceSingleFund(StockCode, FundCode)
        End Function

        ''' <summary>
        ''' Untyped table for a stock and BuySell.
        ''' </summary>
        Public Function GetStockDetails(ByVal Stock As String, ByVal BuySell As String) As DataTable Implements IRadarStockService.GetStockDetails
            Return Channel.GetStockDetails(Stock, BuySell)
        End Function

        ''' <summary>
        ''' Returns the six-column sub-pool table, with Allocation and CashAvailable as Double.
        ''' </summary>
        Public Function GetSubPoolFundAllocationView(ByVal StockCode As String, ByVal BuySell As String) As DsProEqtFo.sp_PoolSubPoolAllocationDataTable Implements IRadarStockService.GetSubPoolFundAllocationView
            Return Channel.GetSubPoolFundAllocationView(StockCode, BuySell)
        End Function

        ''' <summary>
        ''' Same arguments as the sub-pool view, but a single Decimal comes back.
        ''' </summary>
        Public Function GetSubPoolFundCashAvailableOrHolding(ByVal StockCode As String, ByVal BuySell As String) As Decimal Implements IRadarStockService.GetSubPoolFundCashAvailableOrHolding
            Return Channel.GetSubPoolFundCashAvailableOrHolding(StockCode, BuySell)
        End Function

        ''' <summary>
        ''' Double total for a fund group on a date.
        ''' </summary>
        Public Function GetTotalNAVByFundGrpDate(ByVal BoBizDate As Date, ByVal FundGrpCode As String) As Double Implements IRadarStockService.GetTotalNAVByFundGrpDate
            Return Channel.GetTotalNAVByFundGrpDate(BoBizDate, FundGrpCode)
        End Function

        ''' <summary>
        ''' DT by value; only the returned table carries the result.
        ''' </summary>
        Public Function GetVetoMultiFund(ByVal DT As DataTable, ByVal Sec As String, ByVal arg2 As Boolean) As DataTable Implements IRadarStockService.GetVetoMultiFund
            Return Channel.GetVetoMultiFund(DT, Sec, arg2)
        End Function

        ''' <summary>
        ''' After the call ErrMsgImp holds whatever the service set, overwriting the caller's
        ''' variable.
        ''' </summary>
        Public Function ImportManualEventDec(ByRef ErrMsgImp As String) As Boolean Implements IRadarStockService.ImportManualEventDec
            Return Channel.ImportManualEventDec(ErrMsgImp)
        End Function

        ''' <summary>
        ''' Boolean outcome for saving one fund's rows.
        ''' </summary>
        Public Function SaveOrderSingleFund(ByVal DT As DataTable, ByVal FundCode As String) As Boolean Implements IRadarStockService.SaveOrderSingleFund
            Return Channel.SaveOrderSingleFund(DT, FundCode)
        End Function

        ''' <summary>
        ''' The table is serialized as of this call; later edits to tableValue are not sent.
        ''' </summary>
        Public Function SaveRTCAllocation(ByVal tableValue As DataTable, ByVal StockCode As String, ByVal Strategy As String, ByVal ExchangeRate As Double) As Boolean Implements IRadarStockService.SaveRTCAllocation
            Return Channel.SaveRTCAllocation(tableValue, StockCode, Strategy, ExchangeRate)
        End Function

        ''' <summary>
        ''' Takes the same selection String as GetFoEqtPositionTrnByMultipleStkTrnID.
        ''' </summary>
        Public Sub UpdateAllocatedPoolTradeByMultipleStkTrnID(ByVal SelectedTranList As String) Implements IRadarStockService.UpdateAllocatedPoolTradeByMultipleStkTrnID
            Channel.UpdateAllocatedPoolTradeByMultipleStkTrnID(SelectedTranList)
        End Sub

        ''' <summary>
        ''' Sends the whole typed table, every row serialized into the request.
        ''' </summary>
        Public Sub UpdateBoEqtEvtDeclareManualTrn(ByVal DT As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable) Implements IRadarStockService.UpdateBoEqtEvtDeclareManualTrn
            Channel.UpdateBoEqtEvtDeclareManualTrn(DT)
        End Sub

        ''' <summary>
        ''' Accepts the table GetFoEqtPositionMst_BrokerByStartFlag returns.
        ''' </summary>
        Public Sub UpdateEqtPositionMst_Broker(ByVal dsHolding As DsProEqtFo.FoEqtPositionMst_BrokerDataTable) Implements IRadarStockService.UpdateEqtPositionMst_Broker
            Channel.UpdateEqtPositionMst_Broker(dsHolding)
        End Sub

        ''' <summary>
        ''' Accepts the table GetFoEqtBatchTrn returns.
        ''' </summary>
        Public Sub UpdateFoEqtBatchTran(ByVal FoEqtBatchTrnDetails As DsProEqtFo.FoEqtBatchTrnDataTable) Implements IRadarStockService.UpdateFoEqtBatchTran
            Channel.UpdateFoEqtBatchTran(FoEqtBatchTrnDetails)
        End Sub

        ''' <summary>
        ''' The only update here that returns a Boolean.
        ''' </summary>
        Public Function UpdateFoEqtPositionTrn(ByVal OrderData As DsProEqtFo.FoEqtPositionTrnDataTable) As Boolean Implements IRadarStockService.UpdateFoEqtPositionTrn
            Return Channel.UpdateFoEqtPositionTrn(OrderData)
        End Function

        ''' <summary>
        ''' Takes the history table from the Hst reads.
        ''' </summary>
        Public Sub UpdateFoEqtPositionTrnHst(ByVal FO_Radar_AllocEqt_Hst As DsProEqtFo.FoEqtPositionTrnHstDataTable) Implements IRadarStockService.UpdateFoEqtPositionTrnHst
            Channel.UpdateFoEqtPositionTrnHst(FO_Radar_AllocEqt_Hst)
        End Sub

        ''' <summary>
        ''' Sends back the price alert table type read earlier.
        ''' </summary>
        Public Sub UpdateFoEqtPriceAlertSdf(ByVal FoEqtPriceAlertSdf As DsProEqtFo.FoEqtPriceAlertSdfDataTable) Implements IRadarStockService.UpdateFoEqtPriceAlertSdf
            Channel.UpdateFoEqtPriceAlertSdf(FoEqtPriceAlertSdf)
        End Sub

        ''' <summary>
        ''' Takes the margin table type from GetMarginByDateStockNCat.
        ''' </summary>
        Public Sub UpdateSecurityMarginCat(ByVal DT As dsSDFEquity.aaAAASecurityMarginCatSdfDataTable) Implements IRadarStockService.UpdateSecurityMarginCat
            Channel.UpdateSecurityMarginCat(DT)
        End Sub

        ''' <summary>
        ''' Parameterless Boolean.
        ''' </summary>
        Public Function GenerateStrategyOrder() As Boolean Implements IRadarStockService.GenerateStrategyOrder
            Return Channel.GenerateStrategyOrder()
        End Function

        ''' <summary>
        ''' Parameterless summary read.
        ''' </summary>
        Public Function GetPoolOrderSummary() As DsProEqtFo.PoolOrderSummaryDataTable Implements IRadarStockService.GetPoolOrderSummary
            Return Channel.GetPoolOrderSummary()
        End Function

        ''' <summary>
        ''' The result fits UpdateFoEqtBatchTran.
        ''' </summary>
        Public Function GetFoEqtBatchTrn() As DsProEqtFo.FoEqtBatchTrnDataTable Implements IRadarStockService.GetFoEqtBatchTrn
            Return Channel.GetFoEqtBatchTrn()
        End Function

        ''' <summary>
        ''' Equity instruction table, no arguments.
        ''' </summary>
        Public Function GetFoEqtPositionTrn_Instruction() As DsProEqtFo.FoEqtPositionTrn_InstructionDataTable Implements IRadarStockService.GetFoEqtPositionTrn_Instruction
            Return Channel.GetFoEqtPositionTrn_Instruction()
        End Function

        ''' <summary>
        ''' Bond instruction table through the same channel.
        ''' </summary>
        Public Function GetFoBndPositionTrn_Instruction() As DsProEqtFo.FoBndPositionTrn_InstructionDataTable Implements IRadarStockService.GetFoBndPositionTrn_Instruction
            Return Channel.GetFoBndPositionTrn_Instruction()
        End Function

    End Class

End Namespace
