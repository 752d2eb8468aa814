' Stand-in for the application server's RadarStockService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarStock

Namespace Services

    Partial Public Class RadarStockService
        Implements IRadarStockService

        Public Sub AddRTCOrder(ByVal FundCode As String, ByVal qStockCode As String, ByVal UnitFaceValue As Double, ByVal PriceCurr As Double, ByVal Withdrawal As Boolean) Implements IRadarStockService.AddRTCOrder
            ' One order of the fund in the stock (a negative quantity sells) at the price given; Withdrawal marks a
            ' withdrawal order.
            AddPoolOrder(FundCode, qStockCode, UnitFaceValue, PriceCurr, Withdrawal)
        End Sub

        Public Function CheckExistStrategyOrder() As Boolean Implements IRadarStockService.CheckExistStrategyOrder
            ' Whether orders generated for the strategies (all but the withdrawal orders) are stored.
            Return PoolOrders(Function(order) Not Same(order("Withdrawal"), True)).Length > 0
        End Function

        Public Function CheckExistWithdrawalOrder(ByVal FundCode As String) As Boolean Implements IRadarStockService.CheckExistWithdrawalOrder
            ' Whether the fund's withdrawal orders are stored.
            Return PoolOrders(Function(order) Same(order("Withdrawal"), True) AndAlso Same(order("qFundCode"), FundCode)).Length > 0
        End Function

        Public Sub ClearOutdatedManualEvent(ByVal LstBoBizDate As Date) Implements IRadarStockService.ClearOutdatedManualEvent
            ' Plain stand-in: clearing the corporate events obtained from the exchange's announcement
            ' file goes with their import (ImportManualEventDec), the real server's processing of an
            ' outside file that is not here; the events stored stay.
        End Sub

        Public Sub DeleteAllCTMDownloadByBrokerByCycle(ByVal qCPCode As String, ByVal LocalForeign As Integer) Implements IRadarStockService.DeleteAllCTMDownloadByBrokerByCycle
            ' The broker's trades downloaded from CTM (order group CTM) of the cycle's business day, before
            ' they are downloaded again.
            Dim tradeDate As Date = Calendar.BizDate(LocalForeign, 0)
            For Each trade As DataRow In Table("FoEqtPositionTrn").Select().Where(Function(r) Matches(r, {"OrderGrpID", "CTM", "qCPCode", qCPCode}) AndAlso InRange(r, "TradeDate", tradeDate, tradeDate))
                Delete("FoEqtPositionTrn", "qOrderID", trade("qOrderID"), "OrderGrpID", "CTM")
            Next
        End Sub

        Public Sub DeleteAllFoEqtPositionTrn() Implements IRadarStockService.DeleteAllFoEqtPositionTrn
            ' Plain stand-in: the equity orders brought in by the Bloomberg AIM import are cleared before
            ' it is run again; that import (CommonService.ImportTranXML) is the real server's processing of
            ' an outside feed that is not here, so no order stored came from it and all stay.
        End Sub

        Public Sub DeleteAllTran() Implements IRadarStockService.DeleteAllTran
            ' The batch upload's temporary table is emptied.
            Delete("FoEqtBatchTrn")
        End Sub

        Public Sub DeleteManualEventByEvtID(ByVal qEvtID As String) Implements IRadarStockService.DeleteManualEventByEvtID
            Delete("BoEqtEvtDeclareManualTrn", "qEvtID", qEvtID)
        End Sub

        Public Sub DeleteMarginByDateStockNCat(ByVal HistoryDate As Date, ByVal qStockCode As String, ByVal StockCategory As String, ByVal Currency As String) Implements IRadarStockService.DeleteMarginByDateStockNCat
            Delete("aaAAASecurityMarginCatSdf", "HistoryDate", HistoryDate, "qStockCode", qStockCode, "StockCategory", StockCategory, "Currency", Currency)
        End Sub

        Public Sub DeleteStrategyOrders() Implements IRadarStockService.DeleteStrategyOrders
            ' The orders generated for the strategies (all but the withdrawal orders).
            DeletePoolOrders(Function(order) Not Same(order("Withdrawal"), True))
        End Sub

        Public Sub DeleteWithdrawalOrders(ByVal FundCode As String) Implements IRadarStockService.DeleteWithdrawalOrders
            ' The fund's withdrawal orders.
            DeletePoolOrders(Function(order) Same(order("Withdrawal"), True) AndAlso Same(order("qFundCode"), FundCode))
        End Sub

        Public Sub GenerateAdhocBuyOrder(ByVal DTFundListWithCash As DsProEqtFo.GenFundListWithCashAvailableDataTable, ByVal Sec As String, ByVal Quantity As String, ByVal nPerFund As Double, ByVal LastPrice As String) Implements IRadarStockService.GenerateAdhocBuyOrder
            ' The quantity is bought for the funds listed in proportion to their cash available (all of it
            ' for a single fund), at the last price.
            Dim cash As Decimal = DTFundListWithCash.Rows.Cast(Of DataRow).Sum(Function(r) CDec(Val(Text(r("CashAvailable")))))
            Dim total As Double = 0, price As Double = 0
            Double.TryParse(Quantity, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, total)
            Double.TryParse(LastPrice, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, price)
            If cash = 0 Then Return
            For Each fund As DataRow In DTFundListWithCash.Rows
                AddPoolOrder(Text(fund("qFundCode")), Sec, total * Val(Text(fund("CashAvailable"))) / CDbl(cash), price, False)
            Next
        End Sub

        Public Sub GenerateAdhocSellOrder(ByVal ChkCmbStrategy As String, ByVal StockCode As String, ByVal SellQtyAmt As Double, ByVal SellQty As Double) Implements IRadarStockService.GenerateAdhocSellOrder
            ' Each fund of the strategies holding the stock sells the same share (SellQty) of its units, at
            ' the stock's last price (GetPoolRTCFundView).
            For Each fund As DataRow In FundsOf("S", ChkCmbStrategy)
                For Each holding As DataRow In GetPoolRTCFundView(Text(fund("qFundCode"))).Rows.Cast(Of DataRow).Where(Function(r) Same(r("qStockCode"), StockCode))
                    AddPoolOrder(Text(fund("qFundCode")), StockCode, -SellQty * Val(Text(holding("UnitFaceValue"))), Val(Text(holding("PriceCurr"))), False)
                Next
            Next
        End Sub

        ''' <summary>Adds a pool order of the fund in the stock (a negative quantity sells) to the orders
        ''' listed by stock (RTCOrderList) and sums the stock's orders again (PoolOrderSummary).</summary>
        Private Shared Sub AddPoolOrder(ByVal fundCode As String, ByVal stockCode As String, ByVal quantity As Double, ByVal price As Double, ByVal withdrawal As Boolean)
            If quantity = 0 Then Return
            Insert("RTCOrderList", "qFundCode", fundCode, "FundName", Desc("FundName", "aaAAAFundSdf", "qFundCode", fundCode), "qStockCode", stockCode, "TranType", If(quantity < 0, "Sell", "Buy"),
                   "OrderQty", Math.Abs(quantity), "OrderPrice", price, "OrderMV", Math.Abs(quantity * price), "Withdrawal", withdrawal)
            SumPoolOrders(stockCode)
        End Sub

        ''' <summary>The stored pool orders the condition picks (none before the first order is added).</summary>
        Private Shared Function PoolOrders(ByVal picked As Func(Of DataRow, Boolean)) As DataRow()
            Dim orders As DataTable = Table("RTCOrderList")
            If Not orders.Columns.Contains("Withdrawal") Then Return New DataRow() {}
            Return orders.Select().Where(picked).ToArray()
        End Function

        ''' <summary>Removes the pool orders the condition picks and sums their stocks' orders again.</summary>
        Private Shared Sub DeletePoolOrders(ByVal picked As Func(Of DataRow, Boolean))
            Dim removed As DataRow() = PoolOrders(picked)
            Dim stocks As String() = removed.Select(Function(r) Text(r("qStockCode"))).Distinct().ToArray()
            For Each order As DataRow In removed
                order.Table.Rows.Remove(order)
            Next
            For Each stockCode As String In stocks
                SumPoolOrders(stockCode)
            Next
        End Sub

        ''' <summary>The pool's order summary of the stock: per buy or sell, the count, quantity, proceeds and average price of its orders.</summary>
        Private Shared Sub SumPoolOrders(ByVal stockCode As String)
            Delete("PoolOrderSummary", "qStockCode", stockCode)
            For Each side In Table("RTCOrderList").Select().Where(Function(r) Same(r("qStockCode"), stockCode)).GroupBy(Function(r) Text(r("TranType")))
                Dim quantity As Decimal = side.Sum(Function(r) CDec(ToType(r("OrderQty"), GetType(Decimal))))
                Dim proceed As Decimal = side.Sum(Function(r) CDec(ToType(r("OrderMV"), GetType(Decimal))))
                Insert("PoolOrderSummary", "TranType", side.Key, "qStockCode", stockCode, "StockName", Desc("StockName", "aaAAASecuritySdf", "qStockCode", stockCode), "RecCount", side.Count().ToString(),
                       "OrderQty", quantity, "GrossProceed", proceed, "OrderPrice", If(quantity = 0, 0D, Math.Round(proceed / quantity, 6)))
            Next
        End Sub

        Public Sub GenerateFullWithdrawalOrders(ByVal FundCode As String) Implements IRadarStockService.GenerateFullWithdrawalOrders
            ' The fund sells all its equity holdings, each at the stock's last price (GetPoolRTCFundView): withdrawal orders.
            For Each holding As DataRow In GetPoolRTCFundView(FundCode).Rows
                AddPoolOrder(FundCode, Text(holding("qStockCode")), -Val(Text(holding("UnitFaceValue"))), Val(Text(holding("PriceCurr"))), True)
            Next
        End Sub

        ' The funds of the strategies chosen, each with its cash available (GetFundCashAvailable).
        Public Function GenFundListWithCashAvailable(ByVal ChkCmbStrategy As String, ByVal Sec As String) As DsProEqtFo.GenFundListWithCashAvailableDataTable Implements IRadarStockService.GenFundListWithCashAvailable
            Dim result As New DsProEqtFo.GenFundListWithCashAvailableDataTable
            For Each fund As DataRow In FundsOf("S", ChkCmbStrategy)
                result.Rows.Add(GetFundCashAvailable(Text(fund("qFundCode")), Sec), Text(fund("qFundCode")))
            Next
            Return result
        End Function

        Public Function GetAvgCostFCEQT_ByDateFundGrpStock(ByVal GetBoBizDate As Date, ByVal FundGrpCode As String, ByVal qStockCode As String) As Double Implements IRadarStockService.GetAvgCostFCEQT_ByDateFundGrpStock
            ' The average cost, in the funds' currency, of the group's funds' equity holdings of the stock on the date
            ' (not its SBL lending positions): their cost (CostFC, else CostSC where only that is stored) over their
            ' units; 0 where none are held.
            Dim funds As HashSet(Of String) = GroupFunds(FundGrpCode)
            Dim held As DataRow() = HoldingsOn(GetBoBizDate, "qStockCode", qStockCode, "qProductType", "EQT").Where(Function(h) OfFunds(h, funds)).ToArray()
            Dim units As Double = held.Sum(Function(h) Num(h("UnitFaceValue")))
            Return If(units = 0, 0, held.Sum(Function(h) Num(h(If(h.Table.Columns.Contains("CostFC") AndAlso Not IsDBNull(h("CostFC")), "CostFC", "CostSC")))) / units)
        End Function

        Public Function GetAvgCostSCByAllFundDateStock(ByVal GetBoBizDate As Date, ByVal Stock As String) As Double Implements IRadarStockService.GetAvgCostSCByAllFundDateStock
            ' The average cost of every fund's holdings of the stock on the date.
            Return AvgCostSC(HoldingsOn(GetBoBizDate, "qStockCode", Stock))
        End Function

        Public Function GetAvgCostSCByDateFundStock(ByVal GetBoBizDate As Date, ByVal qFundCode As String, ByVal StockCode As String) As Double Implements IRadarStockService.GetAvgCostSCByDateFundStock
            ' The average cost of the fund's holdings of the stock on the date.
            Return AvgCostSC(HoldingsOn(GetBoBizDate, "qFundCode", qFundCode, "qStockCode", StockCode))
        End Function

        ' The holdings' cost in the stock's currency over their units (0 where none are held).
        Private Shared Function AvgCostSC(ByVal holdings As DataRow()) As Double
            Dim units As Double = holdings.Sum(Function(r) Num(r("UnitFaceValue")))
            Return If(units = 0, 0, holdings.Sum(Function(r) Num(r("CostSC"))) / units)
        End Function

        Public Function GetBloombergExport(ByVal Stock As String) As DsProEqtFo.BloombergOrderExportDataTable Implements IRadarStockService.GetBloombergExport
            Return ListRows(New DsProEqtFo.BloombergOrderExportDataTable, "qStockCode", KeyOrAll(Stock))
        End Function

        Public Function GetBrokerViewByStockCode(ByVal StockCode As String) As DsProEqtFo.sp_FoEqtHoldingMst_BrokerViewDataTable Implements IRadarStockService.GetBrokerViewByStockCode
            Return ListRows(New DsProEqtFo.sp_FoEqtHoldingMst_BrokerViewDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetCalBrokerageFee(ByVal BlockType As String, ByVal FundCode As String, ByVal StockCode As String, ByVal CPCode As String, ByVal MarriedDeal As String, ByVal SpecRate As Decimal, ByVal Amount As Decimal, ByVal NetAmount As Decimal, ByVal Quantity As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalBrokerageFee
            ' The special rate sent (the order's MarriedBroRate, a percentage) on the amount, to the cent.
            ' Plain stand-in without one: the broker's standard brokerage rate is not stored (the broker
            ' exchange fee rows hold fee codes only), so the fee is 0.
            Return Math.Round(Amount * SpecRate / 100D, 2, MidpointRounding.AwayFromZero)
        End Function

        Public Function GetCalClearingFee(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalClearingFee
            ' Plain stand-in: the clearing fee's rate is not stored (the broker exchange fee rows hold fee codes only).
            Return 0
        End Function

        Public Function GetCalSalesTax(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalSalesTax
            ' Plain stand-in: the sales tax's rate is not stored (the broker exchange fee rows hold fee codes only).
            Return 0
        End Function

        Public Function GetCalStampDutyFee(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal ERate As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalStampDutyFee
            ' Plain stand-in: the stamp duty's rate is not stored (the broker exchange fee rows hold fee codes only).
            Return 0
        End Function

        Public Function GetCalTransactionLevy(ByVal BuySell As String, ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalTransactionLevy
            ' Plain stand-in: the transaction levy's rate is not stored (the broker exchange fee rows hold fee codes only).
            Return 0
        End Function

        Public Function GetCalVATF(ByVal IsBlock As String, ByVal qCPCode As String, ByVal qStockCode As String, ByVal AlloPrice As Decimal, ByVal AlloPrice2 As Decimal, ByVal SettCurrency As String) As Decimal Implements IRadarStockService.GetCalVATF
            ' Plain stand-in: the tax on the exchange's fees (VATF) has no stored rate (the broker exchange fee rows hold fee codes only).
            Return 0
        End Function

        Public Function GetCTMDownloadTradeCountByBrokerByCycle(ByVal qCPCode As String, ByVal LocalForeign As Integer) As Integer Implements IRadarStockService.GetCTMDownloadTradeCountByBrokerByCycle
            ' The broker's trades downloaded from CTM (order group CTM) of the cycle's business day, as
            ' DeleteAllCTMDownloadByBrokerByCycle clears them.
            Dim tradeDate As Date = Calendar.BizDate(LocalForeign, 0)
            Return Table("FoEqtPositionTrn").Select().Count(Function(r) Matches(r, {"OrderGrpID", "CTM", "qCPCode", qCPCode}) AndAlso InRange(r, "TradeDate", tradeDate, tradeDate))
        End Function

        Public Function GetCurrentHolding(ByVal FundCode As String, ByVal StockCode As String) As Double Implements IRadarStockService.GetCurrentHolding
            ' The fund's holding of the stock: its positions' units on the latest date each is held.
            Return LatestHoldings("qFundCode", FundCode, "qStockCode", StockCode).Sum(Function(r) Num(r("UnitFaceValue")))
        End Function

        Public Function GetCurrentPurchaseLevel(ByVal DtTradeDate As Date) As Double Implements IRadarStockService.GetCurrentPurchaseLevel
            ' The day's net purchases: the trade date's equity orders, each its units x price / rate (as the order
            ' screens value their grid), buys (SP) added and sells taken off.
            Return Table("FoEqtPositionTrn").Select().Where(Function(r) InRange(r, "TradeDate", DtTradeDate, DtTradeDate)) _
                .Sum(Function(r) If(Same(r("qTrnCode"), "SS"), -1, If(Same(r("qTrnCode"), "SP"), 1, 0)) * Num(r("OrderQty")) * Num(r("OrderPrice")) / If(Num(r("ExchgRateSF")) > 0, Num(r("ExchgRateSF")), 1))
        End Function

        Public Function GetCurrentThresholdTierAmt() As Double Implements IRadarStockService.GetCurrentThresholdTierAmt
            ' The amount of the lowest active threshold tier not triggered yet (0 when there is none).
            Return Table("aaAAAThresholdTierSdf").Select().Where(Function(r) Same(r("ActiveFlag"), True) AndAlso Not Same(r("TriggerFlag"), True)).Select(Function(r) Num(r("Amount"))).DefaultIfEmpty(0).Min()
        End Function

        Public Function GetExchangeByStockCode(ByVal StockCode As String) As String Implements IRadarStockService.GetExchangeByStockCode
            Return Desc("Exchange", "aaAAASecuritySdf", "qStockCode", StockCode)
        End Function

        Public Function GetExchangeRateMultiFund(ByVal DT As DataTable, ByVal Sec As String, ByVal BuySell As String, ByVal DtTradeDate As Date) As DataTable Implements IRadarStockService.GetExchangeRateMultiFund
            ' Each fund's row gets the rate UtilityService.GetExchangeRate answers for the fund's currency and the
            ' stock's on the trade date (what one unit of the fund's currency is worth in the stock's).
            Dim stockCurrency As String = Desc("StockCurrency", "aaAAASecuritySdf", "qStockCode", Sec)
            For Each row As DataRow In DT.Rows
                If row.RowState <> DataRowState.Deleted Then row("ERate") = ExchangeRate(Text(row("FundCurrency")), stockCurrency, DtTradeDate)
            Next
            Return DT
        End Function

        Public Function GetExchangeRateSingleFund(ByVal DT As DataTable, ByVal FundCode As String, ByVal TradeDate As Date) As DataTable Implements IRadarStockService.GetExchangeRateSingleFund
            Return DT
        End Function

        Public Function GetExchangeRateSingleRow(ByVal DT As DataTable, ByVal FundCode As String, ByVal qStockCode As String, ByVal TradeDate As Date) As DataTable Implements IRadarStockService.GetExchangeRateSingleRow
            ' The stock's rows get the rate UtilityService.GetExchangeRate answers for the fund's currency and the
            ' stock's on the trade date.
            Dim rate As Decimal = ExchangeRate(Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", FundCode), Desc("StockCurrency", "aaAAASecuritySdf", "qStockCode", qStockCode), TradeDate)
            For Each row As DataRow In DT.Rows
                If row.RowState <> DataRowState.Deleted AndAlso Text(row("qStockCode")) = qStockCode Then row("ERate") = rate
            Next
            Return DT
        End Function

        Public Function GetFoEqtAmendmentStockList() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtAmendmentStockList
            Return ListRows(New DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable)
        End Function

        Public Function GetFoEqtCancellationStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtCancellationStockList_CD
            Return ListRows(New DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable)
        End Function

        Public Function GetFoEqtCombinationStockList() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtCombinationStockList
            Return ListRows(New DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable)
        End Function

        Public Function GetFoEqtOrderByAlloBreachID(ByVal BreachID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderByAlloBreachID
            ' The orders whose allocation raised the breach (their qAlloBreachID).
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qAlloBreachID", BreachID)
        End Function

        Public Function GetFoEqtOrderByOrderBreachID(ByVal BreachID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderByOrderBreachID
            ' The orders that raised the breach (their qOrderBreachID).
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qOrderBreachID", BreachID)
        End Function

        Public Function GetFoEqtOrderData_BrokerByStock(ByVal Stock As String) As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectByBrokerDataTable Implements IRadarStockService.GetFoEqtOrderData_BrokerByStock
            Return ListRows(New DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectByBrokerDataTable, "qStockCode", KeyOrAll(Stock))
        End Function

        Public Function GetFoEqtOrderDataByAmendment_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByAmendment_CD
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetFoEqtOrderDataByCancellation_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByCancellation_CD
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetFoEqtOrderDataByOrderID(ByVal OrderId As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByOrderID
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qOrderID", KeyOrAll(OrderId))
        End Function

        Public Function GetFoEqtOrderDataByOrdGrpID(ByVal OrderGrpID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByOrdGrpID
            ' The order's own columns only: the screens add their display Status column to it.
            Return Filtered(New DsProEqtFo.FoEqtPositionTrnDataTable, "OrderGrpID", KeyOrAll(OrderGrpID))
        End Function

        Public Function GetFoEqtOrderDataByReAllocation_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByReAllocation_CD
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetFoEqtOrderDataByStock_Broker_TranType(ByVal Stock As String, ByVal Broker As String, ByVal SS As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByStock_Broker_TranType
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStockCode", KeyOrAll(Stock), "qCPCode", KeyOrAll(Broker), "qTrnCode", SS)
        End Function

        Public Function GetFoEqtOrderDataByStockCode_Allo_CD(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtOrderDataByStockCode_Allo_CD
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetFoEqtOrderStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtOrderStockList_CD
            Return ListRows(New DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable)
        End Function

        Public Function GetFoEqtPositionMst_BrokerByStartFlag(ByVal StartFlag As Boolean) As DsProEqtFo.FoEqtPositionMst_BrokerDataTable Implements IRadarStockService.GetFoEqtPositionMst_BrokerByStartFlag
            ' The broker holdings flagged (or not) as the starting holdings entered by Initial.
            Return ListRows(New DsProEqtFo.FoEqtPositionMst_BrokerDataTable, "StartFlag", StartFlag)
        End Function

        Public Function GetFoEqtPositionTrn_CTM_Broker_Date_Cycle(ByVal qCPCode As String, ByVal DtTradeDate As Date, ByVal LocalForeign As Integer) As DsProEqtFo.FoEqtPositionTrn_CTMDataTable Implements IRadarStockService.GetFoEqtPositionTrn_CTM_Broker_Date_Cycle
            Return ListRows(New DsProEqtFo.FoEqtPositionTrn_CTMDataTable, "qCPCode", KeyOrAll(qCPCode))
        End Function

        Public Function GetFoEqtPositionTrnByActive() As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByActive
            Return Filtered(New DsProEqtFo.FoEqtPositionTrnDataTable)
        End Function

        Public Function GetFoEqtPositionTrnByAll_F(ByVal Stock As String, ByVal OmnibusGroup As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByAll_F
            ' The trades not yet uploaded (Uploaded F); "%%" stands for every stock.
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "Uploaded", "F", "qStockCode", KeyOrAll(If(Stock, "").Trim("%"c)), "OmnibusGrp", KeyOrAll(OmnibusGroup))
        End Function

        Public Function GetFoEqtPositionTrnByFundStockCP(ByVal qFundCode As String, ByVal qStockCode As String, ByVal CounterParty As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByFundStockCP
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qFundCode", KeyOrAll(qFundCode), "qStockCode", qStockCode, "qCPCode", KeyOrAll(CounterParty))
        End Function

        Public Function GetFoEqtPositionTrnByOrdGrpID_OmnibusFundGrpCode(ByVal qBlockID As String, ByVal qFundCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByOrdGrpID_OmnibusFundGrpCode
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qFundCode", KeyOrAll(qFundCode))
        End Function

        Public Function GetFoEqtPositionTrnByqStkTrnID(ByVal qAllocationID As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByqStkTrnID
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStkTrnID", If(qAllocationID, ""))
        End Function

        Public Function GetFoEqtPositionTrnByStockCode(ByVal StockCode As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByStockCode
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetFoEqtPositionTrnByStockCode_Active(ByVal Stock As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByStockCode_Active
            Return Filtered(New DsProEqtFo.FoEqtPositionTrnDataTable, "qStockCode", KeyOrAll(Stock))
        End Function

        Public Function GetFoEqtPositionTrnForTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnForTranApproval
            ' The equity deals traded on the business date, for the approvers to see.
            Dim result As DsProEqtFo.FoEqtPositionTrnDataTable = ListRows(New DsProEqtFo.FoEqtPositionTrnDataTable)
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not InRange(row, "TradeDate", DtBizDate, DtBizDate) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetFoEqtPositionTrnHstByOrdGrpID_OmnibusFundGrpCode(ByVal qBlockID As String, ByVal qFundCode As String) As DsProEqtFo.FoEqtPositionTrnHstDataTable Implements IRadarStockService.GetFoEqtPositionTrnHstByOrdGrpID_OmnibusFundGrpCode
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnHstDataTable, "qFundCode", KeyOrAll(qFundCode))
        End Function

        Public Function GetFoEqtPositionTrnHstByqStkTrnID(ByVal qAllocationID As String) As DsProEqtFo.FoEqtPositionTrnHstDataTable Implements IRadarStockService.GetFoEqtPositionTrnHstByqStkTrnID
            Return ListRows(New DsProEqtFo.FoEqtPositionTrnHstDataTable, "qStkTrnID", If(qAllocationID, ""))
        End Function

        Public Function GetFoEqtPriceAlertSdfByUser(ByVal U_ID As String) As DsProEqtFo.FoEqtPriceAlertSdfDataTable Implements IRadarStockService.GetFoEqtPriceAlertSdfByUser
            Return ListRows(New DsProEqtFo.FoEqtPriceAlertSdfDataTable, "U_ID", KeyOrAll(U_ID))
        End Function

        Public Function GetFoEqtPriceAlertSdfByUserByStock(ByVal U_ID As String, ByVal SecCode As String) As DsProEqtFo.FoEqtPriceAlertSdfDataTable Implements IRadarStockService.GetFoEqtPriceAlertSdfByUserByStock
            Return ListRows(New DsProEqtFo.FoEqtPriceAlertSdfDataTable, "U_ID", KeyOrAll(U_ID), "qStockCode", KeyOrAll(SecCode))
        End Function

        Public Function GetFoEqtReAllocationStockList_CD() As DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable Implements IRadarStockService.GetFoEqtReAllocationStockList_CD
            Return ListRows(New DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable)
        End Function

        Public Function GetFoTransByFundGrp(ByVal FundGrpCode As String, ByVal IndexBenchmark As String) As DsProEqtFo.FoEqtPositionTrn_FundViewByFundGrpDataTable Implements IRadarStockService.GetFoTransByFundGrp
            ' The stored equity orders of the group's funds (aaAAAFundGrpAssignSdf), which the fund view adds to the
            ' holdings, each with its stock's name, currency, asset class and sectors as the security master holds them
            ' ("" where it holds none), the KLSE sector's name, rate 1 where none is stored, market value (where none is
            ' stored) its allocated units x price where allocated, else its order's, and 0 for what is not stored
            ' (allocation, index weight).
            Dim funds As HashSet(Of String) = GroupFunds(FundGrpCode)
            Dim result As New DsProEqtFo.FoEqtPositionTrn_FundViewByFundGrpDataTable
            For Each order As DataRow In Table("FoEqtPositionTrn").Select().Where(Function(r) funds.Contains(If(Text(r("qFundCode")), "").Trim()))
                Dim stock As String = Text(order("qStockCode"))
                Dim field = Function(c As String) If(order.Table.Columns.Contains(c), Num(order(c)), 0)
                Dim master = Function(c As String) Desc(c, "aaAAASecuritySdf", "qStockCode", stock)
                result.Rows.Add(field("AlloPrice"), field("AlloQty"), If(field("ExchgRateSF") > 0, field("ExchgRateSF"), 1), If(field("OrderMV") <> 0, field("OrderMV"), If(field("AlloQty") > 0, field("AlloQty") * field("AlloPrice"), field("OrderQty") * field("OrderPrice"))),
                                field("OrderPrice"), field("OrderQty"), master("qAssetClass"), master("qIntSector"), master("qKLSESector"), stock, Text(order("qTrnCode")),
                                Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", master("qKLSESector")), master("StockCurrency"), master("StockName"), 0)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ' The fund's cash available: its start-of-day cash available (sp_GenRCSODCashAvailable), as the cash
        ' placement screens list it.
        Public Function GetFundCashAvailable(ByVal FundCode As String, ByVal Sec As String) As Decimal Implements IRadarStockService.GetFundCashAvailable
            Return SumOf("sp_GenRCSODCashAvailable", "CashAvailable", "qFundCode", If(FundCode, ""))
        End Function

        Public Function GetFundWithdrawalList() As DsProEqtFo.sp_PoolWithdrawalListDataTable Implements IRadarStockService.GetFundWithdrawalList
            Return ListRows(New DsProEqtFo.sp_PoolWithdrawalListDataTable)
        End Function

        Public Function GetFundsByFundGrp(ByVal ChkCmbMng As String) As DataTable Implements IRadarStockService.GetFundsByFundGrp
            Return OrderFunds(FundsOf("FG", ChkCmbMng))
        End Function

        Public Function GetFundsByManager(ByVal ChkCmbMng As String) As DataTable Implements IRadarStockService.GetFundsByManager
            Return OrderFunds(FundsOf("F", ChkCmbMng))
        End Function

        Public Function GetFundsByStrategy(ByVal ChkCmbMng As String) As DataTable Implements IRadarStockService.GetFundsByStrategy
            Return OrderFunds(FundsOf("S", ChkCmbMng))
        End Function

        ' The active funds of the managers (mode F), fund groups (FG) or strategies (S) named in a
        ' list of quoted codes such as 'MANAGE01', 'MANAGE02'; where no stored strategy is named,
        ' every fund that follows a strategy (one other than N/A, the strategy of a fund that follows none).
        Private Function FundsOf(ByVal mode As String, ByVal codeList As String) As DataRow()
            Dim codes As String() = If(codeList, "").Split(","c).Select(Function(c) c.Trim().Trim("'"c).Trim()).Where(Function(c) c <> "").ToArray()
            Dim funds As IEnumerable(Of DataRow) = Table("aaAAAFundSdf").Select().Where(Function(f) Num(f("Inactive")) = 0)
            Select Case mode
                Case "F"
                    Return funds.Where(Function(f) codes.Contains(Text(f("qManagerCode")), StringComparer.OrdinalIgnoreCase)).ToArray()
                Case "FG"
                    Dim assigned As String() = Table("aaAAAFundGrpAssignSdf").Select().Where(Function(a) codes.Contains(Text(a("qFundGrpCode")), StringComparer.OrdinalIgnoreCase)).Select(Function(a) Text(a("qFundCode"))).ToArray()
                    Return funds.Where(Function(f) assigned.Contains(Text(f("qFundCode")), StringComparer.OrdinalIgnoreCase)).ToArray()
                Case Else
                    Dim strategies As String() = codes.Where(Function(c) Find("qStrategyCode", "aaAAAStrategySdf", "qStrategyCode", c) IsNot Nothing).ToArray()
                    Return funds.Where(Function(f) Text(f("qStrategyCode")) <> "" AndAlso Text(f("qStrategyCode")) <> "N/A" AndAlso (strategies.Length = 0 OrElse strategies.Contains(Text(f("qStrategyCode")), StringComparer.OrdinalIgnoreCase))).ToArray()
            End Select
        End Function

        ' The funds as the multi-fund order screen lists them, one row a fund: its manager, name,
        ' currency and value (its latest NAV), no instruction yet (N/A) and the order figures at 0.
        ' The stock's veto, rate, limit and holding come once a stock is picked (GetVetoMultiFund,
        ' GetExchangeRateMultiFund, GetLatestLimitEngine).
        Private Function OrderFunds(ByVal funds As DataRow()) As DataTable
            Dim result As New DataTable("FundsForOrder")
            For Each column As String In {"qManagerCode", "qFundCode", "FundName", "FundCurrency", "Veto", "InstructionID", "Remark"}
                result.Columns.Add(column, GetType(String))
            Next
            Dim figures As String() = {"FundValue", "ERate", "RuleMax", "Threshold", "CurrentHolding", "FreezeHolding", "CPercent", "TPercent", "Quantity", "BuySell", "Broker1", "Broker2", "Broker3", "Broker4", "Broker5", "GrossProceed"}
            For Each column As String In figures
                result.Columns.Add(column, GetType(Double))
            Next
            For Each fund As DataRow In funds
                Dim row As DataRow = result.NewRow()
                For Each column As String In figures
                    row(column) = 0
                Next
                Dim fundCode As String = Text(fund("qFundCode"))
                row("qManagerCode") = Text(fund("qManagerCode"))
                row("qFundCode") = fundCode
                row("FundName") = Text(fund("FundName"))
                row("FundCurrency") = Text(fund("FundCurrency"))
                row("Veto") = ""
                row("InstructionID") = "N/A"
                row("Remark") = ""
                row("FundValue") = LatestNav(fundCode)
                row("ERate") = 1
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetFundValidBrokers(ByVal U_ID As String, ByVal FMC As String, ByVal FMCType As String, ByVal Exchange As String) As DataTable Implements IRadarStockService.GetFundValidBrokers
            ' One row a fund asked for: the fund FMC (FMCType C), or the funds of the managers (F), fund
            ' groups (FG) or strategies (S) FMC names; FundCode, then whether each of the user's five
            ' favourite brokers (Broker1..5) is a counterparty that deals (type 1 broker or 3 bank).
            Dim result As New DataTable("ValidBroker")
            result.Columns.Add("FundCode", GetType(String))
            Dim fav As DataRow = Table("_FoEqtFavBrokerPdf").Select("U_ID = '" & U_ID.Replace("'", "''") & "'").FirstOrDefault()
            Dim valid As New List(Of Object)
            For i As Integer = 1 To 5
                result.Columns.Add("Broker" & i, GetType(Boolean))
                Dim broker As String = If(fav Is Nothing, "", Text(fav("Broker" & i)))
                valid.Add({"1", "3"}.Contains(Find("qCPType", "aaAAACounterPartySdf", "qCPCode", broker)))
            Next
            Dim funds As String() = If({"F", "FG", "S"}.Contains(FMCType), FundsOf(FMCType, FMC).Select(Function(f) Text(f("qFundCode"))).ToArray(), {FMC})
            For Each fundCode As String In funds
                result.Rows.Add({CObj(fundCode)}.Concat(valid).ToArray())
            Next
            Return result
        End Function

        Public Function GetLatestLimitEngine(ByVal BS As String, ByVal arg1 As String, ByVal OrderPrice As Double, ByVal Stock As String, ByVal DT As DataTable, ByVal SaveCheck As Boolean, ByVal arg6 As Boolean) As DataTable Implements IRadarStockService.GetLatestLimitEngine
            ' Each fund's row gets the room left under the fund's limit for the stock as RuleMax (and
            ' Threshold), in units at the order price (unlimited without a limit rule), the fund's
            ' holding of the stock and its weight in the fund's NAV at the stock's last price (CPercent).
            If Not DT.Columns.Contains("qFundCode") OrElse Not DT.Columns.Contains("RuleMax") Then Return DT
            For Each row As DataRow In DT.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim fundCode As String = Text(row("qFundCode"))
                Dim hasRule As Boolean, ruleMax As Double
                Dim room As Double = AvailableLimit(fundCode, Stock, 0, hasRule, ruleMax)
                row("RuleMax") = If(hasRule AndAlso OrderPrice > 0, room / OrderPrice, room)
                row("Threshold") = row("RuleMax")
                Dim holding As Double = GetPoolRTCCurrentHolding(fundCode, Stock)
                Dim nav As Double = LatestNav(fundCode)
                row("CurrentHolding") = holding
                row("CPercent") = If(nav = 0, 0, Math.Round(holding * GetSingleStockPriceSingleFund(Stock, fundCode) / nav * 100, 4))
            Next
            Return DT
        End Function

        Public Function GetLatestLimitEngineSingleRow(ByVal DT As DataTable, ByVal FundCode As String, ByVal Stock As String) As DataTable Implements IRadarStockService.GetLatestLimitEngineSingleRow
            ' The stock's rows get the room left under the fund's limit as RuleMax, in units at the
            ' row's price (unlimited without a limit rule).
            Dim hasRule As Boolean, ruleMax As Double
            Dim room As Double = AvailableLimit(FundCode, Stock, 0, hasRule, ruleMax)
            For Each row As DataRow In DT.Rows
                If row.RowState <> DataRowState.Deleted AndAlso Text(row("qStockCode")) = Stock Then
                    row("RuleMax") = If(hasRule AndAlso Num(row("Price")) > 0, room / Num(row("Price")), room)
                End If
            Next
            Return DT
        End Function

        Public Function GetLatestLimitEngineSingleRow_Batch(ByVal DT As DataTable, ByVal FundCode As String, ByVal Stock As String) As DataTable Implements IRadarStockService.GetLatestLimitEngineSingleRow_Batch
            Return DT
        End Function

        Public Function GetLimitBreachesMultiFund(ByVal DT As DataTable, ByVal Stock As String, ByVal Tran As String, ByVal FinalPrice As String, ByVal arg4 As String) As DataTable Implements IRadarStockService.GetLimitBreachesMultiFund
            ' Each fund's row orders the units of its broker columns (an order) or its Quantity (an
            ' allocation) of the stock at the final price.
            Return LimitBreaches(DT, Nothing, Stock, Num(FinalPrice), If(DT.Columns.Contains("Broker1"), {"Broker1", "Broker2", "Broker3", "Broker4", "Broker5"}, {"Quantity"}))
        End Function

        Public Function GetLimitBreachesSingleFund(ByVal DT As DataTable, ByVal FundCode As String) As DataTable Implements IRadarStockService.GetLimitBreachesSingleFund
            ' Each stock's row orders its OrderQty for the fund at the row's price.
            Return LimitBreaches(DT, FundCode, Nothing, 0, {"OrderQty"})
        End Function

        ' The breaches of the fund's limit rules the orders of the rows would make: one row a rule
        ' that the fund's working orders (LimitStore.BreachDetails) and the order's value (its units
        ' at the price, over the row's ERate) exceed, as the breach details list them: the fund
        ' (Code, Name), the limit type, the stock's attribute under it, the limit (RuleMax), its
        ' threshold and the amount the fund would reach (OrderAmount). Rows with no units order
        ' nothing. The fund or stock not given is the row's own; with the fund given, so is the price.
        Private Function LimitBreaches(ByVal DT As DataTable, ByVal fundCode As String, ByVal stockCode As String, ByVal price As Double, ByVal unitColumns As String()) As DataTable
            Dim result As New DataTable("LimitBreaches")
            For Each column As String In {"Code", "Name", "LimitType", "Attribute"}
                result.Columns.Add(column, GetType(String))
            Next
            For Each column As String In {"RuleMax", "Threshold", "OrderAmount"}
                result.Columns.Add(column, GetType(Double))
            Next
            For Each row As DataRow In DT.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim units As Double = unitColumns.Where(Function(c) DT.Columns.Contains(c)).Sum(Function(c) Num(row(c)))
                If units <= 0 Then Continue For
                Dim fund As String = If(fundCode, Text(row("qFundCode")))
                Dim stock As String = If(stockCode, Text(row("qStockCode")))
                Dim rate As Double = If(DT.Columns.Contains("ERate") AndAlso Num(row("ERate")) > 0, Num(row("ERate")), 1)
                Dim amount As Double = units * If(fundCode Is Nothing, price, Num(row("Price"))) / rate
                For Each breach As DataRow In BreachDetails(Nothing, fund, stock, amount).Rows
                    Dim limitType As String = Text(breach("LimitType"))
                    Dim attribute As DataRow = StoreRows("_Limit_StockAttribute", "qStockCode", stock, "LimitType", limitType).Rows.Cast(Of DataRow)().FirstOrDefault()
                    result.Rows.Add(fund, Desc("FundName", "aaAAAFundSdf", "qFundCode", fund), limitType, If(attribute Is Nothing, "", Text(attribute("Attribute"))),
                                    breach("RuleMax"), breach("Threshold"), Num(breach("OrderUsed")) + Num(breach("OrderAmount")))
                Next
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetManualByEventID(ByVal qEvtID As String) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable Implements IRadarStockService.GetManualByEventID
            Return ListRows(New DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable, "qEvtID", KeyOrAll(qEvtID))
        End Function

        Public Function GetManualbyExDate(ByVal LstBoBizDate As Date) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable Implements IRadarStockService.GetManualbyExDate
            ' The corporate events still to go ex: ex date on or after the date (the last business day).
            Return ManualEvents(Function(r) Not IsDBNull(r("ExDate")) AndAlso CDate(r("ExDate")).Date >= LstBoBizDate.Date)
        End Function

        Public Function GetManualbyUploadDate(ByVal LstBoBizDate As Date) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable Implements IRadarStockService.GetManualbyUploadDate
            ' The corporate events uploaded on the date.
            Return ManualEvents(Function(r) InRange(r, "UploadDate", LstBoBizDate, LstBoBizDate))
        End Function

        ''' <summary>The stored manual corporate events the condition picks.</summary>
        Private Shared Function ManualEvents(ByVal picked As Func(Of DataRow, Boolean)) As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable
            Dim result As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable = ListRows(New DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable)
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not picked(row) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetMarginByDateStockNCat(ByVal DateValue As Date, ByVal StockCode As String, ByVal Category As String, ByVal Currency As String) As dsSDFEquity.aaAAASecurityMarginCatSdfDataTable Implements IRadarStockService.GetMarginByDateStockNCat
            Return ListRows(New dsSDFEquity.aaAAASecurityMarginCatSdfDataTable, "qStockCode", KeyOrAll(StockCode), "Currency", KeyOrAll(Currency))
        End Function

        Public Function GetMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date, ByVal ProductType As String, ByVal IndexBenchmark As String) As DsProEqtFo.pBoAAAPositionMstHstSelectByFundViewDataTable Implements IRadarStockService.GetMstFundView
            ' The group's positions in the product on the date (each position's last row on or before it), one row
            ' a stock held: units, cost (CostSC; CostFC at the group's average cost, as GetAvgCostFCEQT_ByDateFundGrpStock
            ' costs the pending sells), the price of the latest valuation (the stock's last price where it holds
            ' none), market value at the rate of the stock's currency to each fund's (1 where none is stored), the
            ' gain, and the stock's name, currency, asset class and sectors as the security master holds them. No
            ' index weight is stored: Weight 0.
            Dim funds As HashSet(Of String) = GroupFunds(FundGrpCode)
            Dim result As New DsProEqtFo.pBoAAAPositionMstHstSelectByFundViewDataTable
            Dim field = Function(h As DataRow, c As String) If(h.Table.Columns.Contains(c), Num(h(c)), 0)
            For Each stock In HoldingsOn(BoBizDate, "qProductType", KeyOrAll(ProductType)).Where(Function(h) OfFunds(h, funds)).GroupBy(Function(h) Text(h("qStockCode"))).OrderBy(Function(g) g.Key)
                Dim units As Double = stock.Sum(Function(h) Num(h("UnitFaceValue")))
                If units = 0 Then Continue For
                Dim price As Double = field(stock.OrderBy(Function(h) CDate(ToType(h("HistoryDate"), GetType(Date)))).Last(), "PriceCurr")
                If price = 0 Then price = CDbl(GetSingleStockPriceSingleFund(stock.Key, ""))
                Dim stockCurrency As String = Desc("StockCurrency", "aaAAASecuritySdf", "qStockCode", stock.Key)
                Dim rate = Function(h As DataRow) CDbl(ExchangeRate(stockCurrency, Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", Text(h("qFundCode"))), BoBizDate))
                Dim value As Double = Math.Round(stock.Sum(Function(h) Num(h("UnitFaceValue")) * price * If(rate(h) = 0, 1, rate(h))), 2)
                Dim avgCost As Double = GetAvgCostFCEQT_ByDateFundGrpStock(BoBizDate, FundGrpCode, stock.Key)
                Dim costSC As Double = stock.Sum(Function(h) field(h, "CostSC"))
                Dim sector As String = Desc("qKLSESector", "aaAAASecuritySdf", "qStockCode", stock.Key)
                Dim row As DsProEqtFo.pBoAAAPositionMstHstSelectByFundViewRow = result.NewpBoAAAPositionMstHstSelectByFundViewRow()
                row.qStockCode = stock.Key
                row("qProductType") = ProductType
                row.StockName = Desc("StockName", "aaAAASecuritySdf", "qStockCode", stock.Key)
                row.StockCurrency = stockCurrency
                row.qAssetClass = Desc("qAssetClass", "aaAAASecuritySdf", "qStockCode", stock.Key)
                row.qKLSESector = sector
                row.qIntSector = Desc("qIntSector", "aaAAASecuritySdf", "qStockCode", stock.Key)
                row.SectorName = Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", sector)
                row.UnitFaceValue = CDec(units)
                row.FreezeUnit = CDec(stock.Sum(Function(h) field(h, "FreezeUnit")))
                row.Price = CDec(price)
                row("RefPrice") = price
                row.AvgCost = avgCost
                row.AvgCostSC = costSC / units
                row.CostFC = CDec(Math.Round(units * avgCost, 2))
                row.CostSC = CDec(costSC)
                row.MarketValueFC = value
                row.UnGnL = CDec(value) - row.CostFC
                row.AccruedInterest = 0
                row.Weight = 0
                row.TTrade = 0
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetMstStockView(ByVal StockCode As String, ByVal GetBoBizDate As Date) As DsProEqtFo.BoAAAPositionMstHstSelectByStockViewDataTable Implements IRadarStockService.GetMstStockView
            ' Each fund's equity position in the stock on the date (each position's last row on or before it), as
            ' GetMstFundView works out the fund view's: units, cost (in the fund's currency at each position's rate) and
            ' average cost, the price of the latest valuation (the stock's last price where it holds none), and market
            ' value at the rate of the stock's currency to the fund's (1 where none is stored). The screen adds its NAV,
            ' share and lending (the fund's SBL units) columns and the open orders.
            Dim result As New DsProEqtFo.BoAAAPositionMstHstSelectByStockViewDataTable
            Dim field = Function(h As DataRow, c As String) If(h.Table.Columns.Contains(c), Num(h(c)), 0)
            Dim stockCurrency As String = Desc("StockCurrency", "aaAAASecuritySdf", "qStockCode", StockCode)
            For Each fund In HoldingsOn(GetBoBizDate, "qStockCode", If(StockCode, ""), "qProductType", "EQT").GroupBy(Function(h) Text(h("qFundCode"))).OrderBy(Function(g) g.Key)
                Dim units As Double = fund.Sum(Function(h) Num(h("UnitFaceValue")))
                If units = 0 Then Continue For
                Dim price As Double = field(fund.OrderBy(Function(h) CDate(ToType(h("HistoryDate"), GetType(Date)))).Last(), "PriceCurr")
                If price = 0 Then price = CDbl(GetSingleStockPriceSingleFund(StockCode, fund.Key))
                Dim row As DsProEqtFo.BoAAAPositionMstHstSelectByStockViewRow = result.NewBoAAAPositionMstHstSelectByStockViewRow()
                row.qFundCode = fund.Key
                row.FundName = Desc("FundName", "aaAAAFundSdf", "qFundCode", fund.Key)
                row.FundCurrency = Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", fund.Key)
                Dim rate As Double = CDbl(ExchangeRate(stockCurrency, row.FundCurrency, GetBoBizDate))
                row.UnitFaceValue = units
                row.PriceCurr = price
                row.CostSC = fund.Sum(Function(h) field(h, "CostSC"))
                row.CostFC = CDec(Math.Round(fund.Sum(Function(h) field(h, "CostSC") / If(field(h, "ExchgRate") > 0, field(h, "ExchgRate"), 1)), 2))
                row.AveragePriceSC = row.CostSC / units
                row.AvgCost = CDec(Math.Round(row.CostFC / units, 4))
                row.MarketValueSC = Math.Round(units * price, 2)
                row.MarketValueFC = CDec(Math.Round(units * price * If(rate = 0, 1, rate), 2))
                row.UnGnL = row.MarketValueFC - row.CostFC
                row.TTrade = 0
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetNAVByFund(ByVal FundCode As String) As Decimal Implements IRadarStockService.GetNAVByFund
            ' The fund's latest NAV.
            Return CDec(LatestNav(FundCode))
        End Function

        Public Function GetNAVTWRRByFundDate(ByVal GetBoBizDate As Date, ByVal qFundCode As String) As DsProGenBo.BoAAANavTwrrHstDataTable Implements IRadarStockService.GetNAVTWRRByFundDate
            Return ListRows(New DsProGenBo.BoAAANavTwrrHstDataTable, "qFundCode", KeyOrAll(qFundCode))
        End Function

        Public Function GetOrderDataTableForAllocation(ByVal Result As String, ByVal IsReAllocation As Boolean) As DataTable Implements IRadarStockService.GetOrderDataTableForAllocation
            ' IsReAllocation: re-allocating, the quantities allocated already are the ones edited.
            Return OrderGroupRows(Result, IsReAllocation)
        End Function

        Public Function GetOrderDataTableForAmendment(ByVal RefNo As String) As DataTable Implements IRadarStockService.GetOrderDataTableForAmendment
            Return OrderGroupRows(RefNo, False)
        End Function

        ' The orders of the order group (the order list's pick), one a fund, with the fund's name,
        ' currency, value (its latest NAV) and holding of the stock beside them, and the quantity the
        ' screen edits (ordered, or allocated when re-allocating); the screens work out the limits and
        ' percentages themselves.
        Private Function OrderGroupRows(ByVal orderGrpID As String, ByVal allocated As Boolean) As DataTable
            Dim stored As DataTable = Listing("FoEqtPositionTrn", "OrderGrpID", KeyOrAll(orderGrpID))
            Dim figures As String() = {"FundValue", "ERate", "CPercent", "TPercent", "CurrentHolding", "RuleMax", "Threshold", "Quantity", "OrderQty", "OrderPrice", "OrderMV", "OrderCost", "ExchgRateSF", "AlloQty", "AlloPrice", "AlloMv", "AlloCost", "VWAP", "GrossProceed", "NetProceed",
                                       "BrokerageFee", "ClearingFee", "StampDuty", "OtherFee", "VAT", "VATF", "SalesTax", "TransactionLevy", "GSTRevCharge", "WSProfit", "WSSettledValue", "FXRate", "FXNetProceed", "MarriedBroRate"}
            ' The figures as numbers, as the order tables hold them.
            Dim result As New DataTable(stored.TableName)
            For Each column As DataColumn In stored.Columns
                result.Columns.Add(column.ColumnName, If(figures.Contains(column.ColumnName), GetType(Double), column.DataType))
            Next
            For Each column As String In {"FundName", "FundCurrency", "Remark", "FXCurrency", "MarriedDeal", "OmnibusGrp"}
                If Not result.Columns.Contains(column) Then result.Columns.Add(column, GetType(String))
            Next
            For Each column As String In figures
                If Not result.Columns.Contains(column) Then result.Columns.Add(column, GetType(Double))
            Next
            For Each storedRow As DataRow In stored.Rows
                Dim copy As DataRow = result.NewRow()
                For Each column As DataColumn In stored.Columns
                    copy(column.ColumnName) = If(figures.Contains(column.ColumnName), CObj(Num(storedRow(column))), storedRow(column))
                Next
                result.Rows.Add(copy)
            Next
            For Each row As DataRow In result.Rows
                Dim fundCode As String = Text(row("qFundCode"))
                row("FundName") = Find("FundName", "aaAAAFundSdf", "qFundCode", fundCode)
                row("FundCurrency") = Find("FundCurrency", "aaAAAFundSdf", "qFundCode", fundCode)
                ' The fund's omnibus group (a group of type OMNIBUS it is assigned to), "N/A" when it has none.
                If IsDBNull(row("OmnibusGrp")) Then row("OmnibusGrp") = If(Table("aaAAAFundGrpAssignSdf").Select().Where(Function(r) Same(r("qFundCode"), fundCode)).Select(Function(r) Text(r("qFundGrpCode"))).FirstOrDefault(Function(g) Same(Find("FundGrpType", "aaAAAFundGrpSdf", "qFundGrpCode", g), "OMNIBUS")), "N/A")
                row("FundValue") = LatestNav(fundCode)
                row("ERate") = If(Num(row("ExchgRateSF")) = 0, 1, Num(row("ExchgRateSF")))
                row("CurrentHolding") = GetCurrentHolding(fundCode, Text(row("qStockCode")))
                row("Quantity") = If(allocated, Num(row("AlloQty")), Num(row("OrderQty")))
                If Num(row("OrderCost")) = 0 Then row("OrderCost") = Num(row("OrderQty")) * Num(row("OrderPrice"))
                If Num(row("VWAP")) = 0 Then row("VWAP") = Num(row("AlloPrice"))
                If Num(row("FXRate")) = 0 Then row("FXRate") = 1
                If IsDBNull(row("FXCurrency")) Then row("FXCurrency") = Text(row("SettCurrency"))
                If IsDBNull(row("MarriedDeal")) Then row("MarriedDeal") = "NO"
                For Each column As String In {"AlloQty", "AlloPrice", "GrossProceed", "NetProceed", "BrokerageFee", "ClearingFee", "StampDuty", "OtherFee", "VAT", "VATF", "SalesTax", "TransactionLevy", "GSTRevCharge", "WSProfit", "WSSettledValue", "FXNetProceed", "MarriedBroRate"}
                    row(column) = Num(row(column))
                Next
                For Each column As String In {"CPercent", "TPercent", "RuleMax", "Threshold"}
                    row(column) = 0
                Next
            Next
            result.AcceptChanges()
            Return result
        End Function

        ' The pool's cash: the cash available of the funds that follow a strategy (the pool orders' funds;
        ' the pool's name, arg0, names no stored strategy). The pool cash (arg1 0) and the cash balance
        ' (arg1 1) are the same figure: the start-of-day cash available is the only cash the store holds.
        Public Function GetPoolFundCashAvailable(ByVal Strategy As String, ByVal arg1 As Integer, ByVal arg2 As String) As Decimal Implements IRadarStockService.GetPoolFundCashAvailable
            Return FundsOf("S", Strategy).Sum(Function(f) GetFundCashAvailable(Text(f("qFundCode")), ""))
        End Function

        Public Function GetPoolRTCCurrentHolding(ByVal qFundCode As String, ByVal Sec As String) As Decimal Implements IRadarStockService.GetPoolRTCCurrentHolding
            Return CDec(GetCurrentHolding(qFundCode, Sec))
        End Function

        Public Function GetPriceAlertView(ByVal FundCode As String, ByVal arg1 As Boolean, ByVal U_ID As String) As DsProEqtFo.sp_GetPriceAlertViewDataTable Implements IRadarStockService.GetPriceAlertView
            Return ListRows(New DsProEqtFo.sp_GetPriceAlertViewDataTable, "qFundCode", KeyOrAll(FundCode), "U_ID", KeyOrAll(U_ID))
        End Function

        Public Function GetRadarStockOrderByFund_View(ByVal FundCode As String) As DataTable Implements IRadarStockService.GetRadarStockOrderByFund_View
            ' The fund's equity holdings, one row a stock, ready for an order: holding (each position on
            ' the latest date it is held), weight in the fund's NAV at the last price, veto, and blank
            ' order figures.
            Dim result As New DataTable("RadarStockOrderByFund")
            For Each column As String In {"qStockCode", "StockName", "StockCurrency", "Veto", "BuySell"}
                result.Columns.Add(column, GetType(String))
            Next
            For Each column As String In {"CurrentHolding", "CPercent", "ERate", "TPercent", "RuleMax", "Threshold", "OrderQty", "Price", "Broker1", "Broker2", "Broker3", "Broker4", "Broker5", "MarketValueFC", "MarketValueSC"}
                result.Columns.Add(column, GetType(Double))
            Next
            result.Columns.Add("TradeDate", GetType(Date))
            result.Columns.Add("SettleDate", GetType(Date))
            Dim nav As Double = LatestNav(FundCode)
            Dim held = LatestHoldings("qFundCode", If(FundCode, "")).Where(Function(r) Text(Find("qProductType", "aaAAASecuritySdf", "qStockCode", Text(r("qStockCode")))) = "EQT").GroupBy(Function(r) Text(r("qStockCode")))
            For Each stock In held
                Dim holding As Double = stock.Sum(Function(r) Num(r("UnitFaceValue")))
                Dim stockCode As String = stock.Key
                Dim price As Double = Table("aaAAAPriceSdf").Select().Where(Function(r) Same(r("qStockCode"), stockCode)).OrderByDescending(Function(r) r("PriceDate")).Select(Function(r) Num(r("Price"))).FirstOrDefault()
                Dim vetoError As String = ""
                Dim weight As Double = If(nav = 0, 0, Math.Round(holding * price / nav * 100, 4))
                result.Rows.Add(stockCode, Find("StockName", "aaAAASecuritySdf", "qStockCode", stockCode), Find("StockCurrency", "aaAAASecuritySdf", "qStockCode", stockCode), If(Veto(FundCode, stockCode, vetoError), "True", "False - " & vetoError), "",
                                holding, weight, 1, weight, 0, 0, 0, price, 0, 0, 0, 0, 0, holding * price, holding * price, Calendar.BizDate(0, 0), Calendar.BizDate(0, 0))
            Next
            Return result
        End Function

        Public Function GetRTCHoldingSummary(ByVal ChkCmbStrategy As String, ByVal FundCode As String) As DsProEqtFo.GetRTCHoldingSummaryDataTable Implements IRadarStockService.GetRTCHoldingSummary
            Return ListRows(New DsProEqtFo.GetRTCHoldingSummaryDataTable, "qFundCode", KeyOrAll(FundCode))
        End Function

        Public Function GetRTCOrderList(ByVal StockCode As String) As DsProEqtFo.RTCOrderListDataTable Implements IRadarStockService.GetRTCOrderList
            Return ListRows(New DsProEqtFo.RTCOrderListDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetSettlementLength(ByVal StockCode As String) As Integer Implements IRadarStockService.GetSettlementLength
            Return CInt(Val(Desc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", Desc("Exchange", "aaAAASecuritySdf", "qStockCode", StockCode))))
        End Function

        Public Function GetSingleStockPriceSingleFund(ByVal StockCode As String, ByVal FundCode As String) As Decimal Implements IRadarStockService.GetSingleStockPriceSingleFund
            ' The stock's last price, as the fund's order list shows it.
            Return CDec(Table("aaAAAPriceSdf").Select().Where(Function(r) Same(r("qStockCode"), StockCode)).OrderByDescending(Function(r) r("PriceDate")).Select(Function(r) Num(r("Price"))).FirstOrDefault())
        End Function

        Public Function GetStockDetails(ByVal Stock As String, ByVal BuySell As String) As DataTable Implements IRadarStockService.GetStockDetails
            ' The security with its currency, last close (its latest price) and business date.
            Dim result As DataTable = Listing("aaAAASecuritySdf", "qStockCode", KeyOrAll(Stock))
            If Not result.Columns.Contains("Currency") Then result.Columns.Add("Currency", GetType(String))
            If Not result.Columns.Contains("PriceClose") Then result.Columns.Add("PriceClose", GetType(Double))
            If Not result.Columns.Contains("StockBizDate") Then result.Columns.Add("StockBizDate", GetType(Date))
            For Each row As DataRow In result.Rows
                Dim stockCode As String = Text(row("qStockCode"))
                If IsDBNull(row("Currency")) AndAlso result.Columns.Contains("StockCurrency") Then row("Currency") = row("StockCurrency")
                If IsDBNull(row("PriceClose")) Then row("PriceClose") = Table("aaAAAPriceSdf").Select().Where(Function(r) Same(r("qStockCode"), stockCode)).OrderByDescending(Function(r) r("PriceDate")).Select(Function(r) Num(r("Price"))).FirstOrDefault()
                If IsDBNull(row("StockBizDate")) Then row("StockBizDate") = Calendar.BizDate(0, 0)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ' For a buy, the pool's cash (GetPoolFundCashAvailable); for a sell, what the pool's funds hold of the stock.
        Public Function GetSubPoolFundCashAvailableOrHolding(ByVal StockCode As String, ByVal BuySell As String) As Decimal Implements IRadarStockService.GetSubPoolFundCashAvailableOrHolding
            If Not String.Equals(BuySell, "SELL", StringComparison.OrdinalIgnoreCase) Then Return GetPoolFundCashAvailable("", 0, "")
            Return FundsOf("S", "").Sum(Function(f) GetPoolRTCCurrentHolding(Text(f("qFundCode")), StockCode))
        End Function

        Public Function GetTotalNAVByFundGrpDate(ByVal BoBizDate As Date, ByVal FundGrpCode As String) As Double Implements IRadarStockService.GetTotalNAVByFundGrpDate
            ' The fund group's value on the date: the sum of its active funds' latest NAVs on or before it.
            Return FundsOf("FG", FundGrpCode).Sum(Function(f) LatestNav(Text(f("qFundCode")), BoBizDate))
        End Function

        Public Function GetVetoMultiFund(ByVal DT As DataTable, ByVal Sec As String, ByVal arg2 As Boolean) As DataTable Implements IRadarStockService.GetVetoMultiFund
            ' Each fund's row gets "True" where the fund may deal in the stock, else "False - " and
            ' the veto's reason.
            For Each row As DataRow In DT.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim vetoError As String = ""
                row("Veto") = If(Veto(Text(row("qFundCode")), Sec, vetoError), "True", "False - " & vetoError)
            Next
            Return DT
        End Function

        Public Function ImportManualEventDec(ByRef ErrMsgImp As String) As Boolean Implements IRadarStockService.ImportManualEventDec
            ErrMsgImp = ""
            Return True
        End Function

        Public Function SaveOrderSingleFund(ByVal DT As DataTable, ByVal FundCode As String) As Boolean Implements IRadarStockService.SaveOrderSingleFund
            ' Each listed stock with an order quantity becomes an equity order of the fund (SP buy,
            ' SS sell); the rows without one are only the fund's holdings shown.
            For Each row As DataRow In DT.Rows
                If row.RowState = DataRowState.Deleted OrElse Num(row("OrderQty")) <= 0 Then Continue For
                Dim orderNo As String = NextNo("ORDSF")
                Insert("FoEqtPositionTrn", "qStkTrnID", orderNo, "qOrderID", orderNo, "qFundCode", FundCode, "qStockCode", row("qStockCode"), "qTrnCode", If(Text(row("BuySell")) = "SELL", "SS", "SP"),
                       "TradeDate", row("TradeDate"), "SettleDate", row("SettleDate"), "OrderQty", row("OrderQty"), "OrderPrice", row("Price"), "KeyInDate", Now)
            Next
            Return True
        End Function

        Public Sub UpdateBoEqtEvtDeclareManualTrn(ByVal DT As DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable) Implements IRadarStockService.UpdateBoEqtEvtDeclareManualTrn
            Save(DT)
        End Sub

        Public Sub UpdateEqtPositionMst_Broker(ByVal dsHolding As DsProEqtFo.FoEqtPositionMst_BrokerDataTable) Implements IRadarStockService.UpdateEqtPositionMst_Broker
            Save(dsHolding)
        End Sub

        Public Sub UpdateFoEqtBatchTran(ByVal FoEqtBatchTrnDetails As DsProEqtFo.FoEqtBatchTrnDataTable) Implements IRadarStockService.UpdateFoEqtBatchTran
            Save(FoEqtBatchTrnDetails)
        End Sub

        Public Function UpdateFoEqtPositionTrn(ByVal OrderData As DsProEqtFo.FoEqtPositionTrnDataTable) As Boolean Implements IRadarStockService.UpdateFoEqtPositionTrn
            Save(OrderData)
            Return True
        End Function

        Public Sub UpdateFoEqtPositionTrnHst(ByVal FO_Radar_AllocEqt_Hst As DsProEqtFo.FoEqtPositionTrnHstDataTable) Implements IRadarStockService.UpdateFoEqtPositionTrnHst
            Save(FO_Radar_AllocEqt_Hst)
        End Sub

        Public Sub UpdateFoEqtPriceAlertSdf(ByVal FoEqtPriceAlertSdf As DsProEqtFo.FoEqtPriceAlertSdfDataTable) Implements IRadarStockService.UpdateFoEqtPriceAlertSdf
            Save(FoEqtPriceAlertSdf)
        End Sub

        Public Sub UpdateSecurityMarginCat(ByVal DT As dsSDFEquity.aaAAASecurityMarginCatSdfDataTable) Implements IRadarStockService.UpdateSecurityMarginCat
            Save(DT)
        End Sub

        Public Function GenerateStrategyOrder() As Boolean Implements IRadarStockService.GenerateStrategyOrder
            ' Each active fund that follows a strategy is brought to the strategy's weights: for each
            ' stock of the strategy, the whole units its weight of the fund's latest NAV buys at the
            ' stock's last price, less the fund's holding (a sale where it holds more); a stock with no
            ' price is left out.
            For Each fund As DataRow In FundsOf("S", "")
                Dim fundCode As String = Text(fund("qFundCode"))
                Dim nav As Double = LatestNav(fundCode)
                For Each weight As DataRow In Table("aaAAAStrategyStockSdf").Select().Where(Function(r) Same(r("qStrategyCode"), fund("qStrategyCode")))
                    Dim stockCode As String = Text(weight("qStockCode"))
                    Dim price As Double = GetSingleStockPriceSingleFund(stockCode, fundCode)
                    If price = 0 Then Continue For
                    AddPoolOrder(fundCode, stockCode, Math.Truncate(nav * Num(weight("StrategyPercentage")) / 100 / price) - GetPoolRTCCurrentHolding(fundCode, stockCode), price, False)
                Next
            Next
            Return True
        End Function

        Public Function GetPoolOrderSummary() As DsProEqtFo.PoolOrderSummaryDataTable Implements IRadarStockService.GetPoolOrderSummary
            Return ListRows(New DsProEqtFo.PoolOrderSummaryDataTable)
        End Function

        Public Function GetFoEqtBatchTrn() As DsProEqtFo.FoEqtBatchTrnDataTable Implements IRadarStockService.GetFoEqtBatchTrn
            Return ListRows(New DsProEqtFo.FoEqtBatchTrnDataTable)
        End Function

        Public Function GetFoEqtPositionTrn_Instruction() As DsProEqtFo.FoEqtPositionTrn_InstructionDataTable Implements IRadarStockService.GetFoEqtPositionTrn_Instruction
            Return ListRows(New DsProEqtFo.FoEqtPositionTrn_InstructionDataTable)
        End Function

        Public Function GetFoBndPositionTrn_Instruction() As DsProEqtFo.FoBndPositionTrn_InstructionDataTable Implements IRadarStockService.GetFoBndPositionTrn_Instruction
            Return ListRows(New DsProEqtFo.FoBndPositionTrn_InstructionDataTable)
        End Function

    End Class

End Namespace
