' Stand-in for the application server's RadarStockService: the pool's trades and their allocation over the pool's funds.
Imports System.Globalization
Imports FendarenServiceRef.RS_RadarStock

Namespace Services

    ''' <summary>
    ''' The pool is the active funds that follow a strategy (FundsOf "S"); its orders reach the market as
    ''' orders of its funds (Order to Market puts the pool's order on its first fund of the stock's
    ''' currency). A pool trade is such an equity order dealt (AlloQty above 0, not cancelled). Allocating
    ''' it splits it over the pool's funds: each fund's share is kept (PoolFundAllocation, by stock and
    ''' BUY or SELL) and the trades are marked allocated (PoolAllocated 1, a column of the trades).
    ''' </summary>
    Partial Public Class RadarStockService

        Private Shared ReadOnly s_PoolFees As String() = {"BrokerageFee", "StampDuty", "ClearingFee", "TransactionLevy", "VAT", "VATF", "SalesTax", "OtherFee"}

        ''' <summary>The pool's funds (the active funds that follow a strategy).</summary>
        Private Function PoolFunds() As String()
            Return FundsOf("S", "").Select(Function(f) Text(f("qFundCode"))).ToArray()
        End Function

        ''' <summary>The trades named in the list ("101,205").</summary>
        Private Shared Function TradeIDs(ByVal list As String) As String()
            Return If(list, "").Split(","c).Select(Function(id) id.Trim()).Where(Function(id) id <> "").ToArray()
        End Function

        ''' <summary>The pool's trades (as the store holds them) that the condition picks.</summary>
        Private Function PoolTrades(ByVal picked As Func(Of DataRow, Boolean)) As DataRow()
            Dim funds As String() = PoolFunds()
            Return Table("FoEqtPositionTrn").Select().Where(Function(r) funds.Contains(Text(r("qFundCode")), StringComparer.OrdinalIgnoreCase) AndAlso PoolSide(r) <> "" AndAlso
                                                                PoolFigure(r, "AlloQty") > 0 AndAlso Not (r.Table.Columns.Contains("Uploaded") AndAlso Same(r("Uploaded"), "C")) AndAlso picked(r)).ToArray()
        End Function

        ''' <summary>BUY for a purchase (SP), SELL for a sale (SS), "" for any other trade.</summary>
        Private Shared Function PoolSide(ByVal trade As DataRow) As String
            Return If(Same(trade("qTrnCode"), "SP"), "BUY", If(Same(trade("qTrnCode"), "SS"), "SELL", ""))
        End Function

        Private Shared Function PoolFigure(ByVal trade As DataRow, ByVal column As String) As Double
            Return If(trade.Table.Columns.Contains(column), Num(trade(column)), 0)
        End Function

        Private Shared Function PoolAllocated(ByVal trade As DataRow) As Boolean
            Return trade.Table.Columns.Contains("PoolAllocated") AndAlso Text(trade("PoolAllocated")) = "1"
        End Function

        ''' <summary>The trades' gross proceed (units x price where none is stored), unsigned.</summary>
        Private Shared Function PoolGross(ByVal trade As DataRow) As Double
            Dim gross As Double = Math.Abs(PoolFigure(trade, "GrossProceed"))
            Return If(gross <> 0, gross, PoolFigure(trade, "AlloQty") * PoolFigure(trade, "AlloPrice"))
        End Function

        ''' <summary>The trade's net proceed, unsigned (the gross with its expenses added for a buy, taken off for a sale, where none is stored).</summary>
        Private Shared Function PoolNet(ByVal trade As DataRow) As Double
            Dim net As Double = Math.Abs(PoolFigure(trade, "NetProceed"))
            Return If(net <> 0, net, PoolGross(trade) + If(PoolSide(trade) = "BUY", 1, -1) * s_PoolFees.Sum(Function(c) PoolFigure(trade, c)))
        End Function

        ''' <summary>
        ''' One row a stock and side of the pool's trades, the allocated ones (Allocated) apart from the ones
        ''' not allocated yet (Pending): units dealt, average price, gross proceed, expenses and net proceed,
        ''' the trades' rate, the pool's cash (a buy) or holding of the stock (a sale) with the share of it
        ''' the trades take (net proceed or units, in %, as Pool Fund Allocation's manual allocation works it
        ''' out), the trades counted, the pool orders of the stock and side (RTCOrderList) counted, and the
        ''' last trade and settlement dates.
        ''' </summary>
        Public Function GetPoolFundAllocationSummary() As DsProEqtFo.PoolFundAllocationSummaryDataTable Implements IRadarStockService.GetPoolFundAllocationSummary
            Dim result As New DsProEqtFo.PoolFundAllocationSummaryDataTable
            Dim groups = PoolTrades(Function(r) True).GroupBy(Function(r) Tuple.Create(Text(r("qStockCode")).ToUpperInvariant(), PoolSide(r), PoolAllocated(r)))
            For Each trades In groups.OrderBy(Function(g) g.Key.Item1).ThenBy(Function(g) g.Key.Item2).ThenBy(Function(g) g.Key.Item3)
                Dim stockCode As String = Text(trades.First()("qStockCode")), side As String = trades.Key.Item2
                Dim units As Double = trades.Sum(Function(r) PoolFigure(r, "AlloQty"))
                Dim gross As Double = trades.Sum(Function(r) PoolGross(r)), net As Double = trades.Sum(Function(r) PoolNet(r))
                Dim rate As Double = trades.Select(Function(r) PoolFigure(r, "ExchgRateSF")).FirstOrDefault(Function(x) x > 0)
                Dim cashOrHolding As Double = CDbl(GetSubPoolFundCashAvailableOrHolding(stockCode, side))
                Dim row As DataRow = result.NewRow()
                row("qStockCode") = stockCode
                row("StockName") = Desc("StockName", "aaAAASecuritySdf", "qStockCode", stockCode)
                row("qTrnCode") = side
                row("AlloStatus") = If(trades.Key.Item3, "Allocated", "Pending")
                row("SecuredQty") = units
                row("TotalGrossProceed") = Math.Round(gross, 2)
                row("TotalExpenses") = Math.Round(trades.Sum(Function(r) s_PoolFees.Sum(Function(c) PoolFigure(r, c))), 2)
                row("TotalNetProceed") = Math.Round(net, 2)
                row("AvgPrice") = Math.Round(gross / units, 10)
                row("ExchangeRate") = If(rate > 0, rate, 1)
                row("CashAvailable") = Text(cashOrHolding)
                row("AlloCashPct") = If(cashOrHolding = 0, 0, Math.Round(If(side = "BUY", net, units) / cashOrHolding, 6) * 100)
                row("TradeCountMarket") = trades.Count().ToString()
                row("TradeCountRTC") = PoolOrders(Function(order) Same(order("qStockCode"), stockCode) AndAlso Same(order("TranType"), side)).Length.ToString()
                row("TradeDate") = LastDate(trades, "TradeDate")
                row("SettleDate") = LastDate(trades, "SettleDate")
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The trades' latest date in the column (none where none is stored).</summary>
        Private Shared Function LastDate(ByVal trades As IEnumerable(Of DataRow), ByVal column As String) As Object
            Dim dates As Date() = trades.Where(Function(r) r.Table.Columns.Contains(column) AndAlso Not IsDBNull(r(column))).Select(Function(r) CDate(ToType(r(column), GetType(Date)))).ToArray()
            Return If(dates.Length = 0, CObj(DBNull.Value), dates.Max())
        End Function

        Public Function CheckPendingPoolAllocationCount() As Integer Implements IRadarStockService.CheckPendingPoolAllocationCount
            ' The pool's trades not allocated yet: their allocation summary rows Pending.
            Return GetPoolFundAllocationSummary().Select("AlloStatus = 'Pending'").Length
        End Function

        Public Function GetFoEqtPositionTrnPoolAllocationList(ByVal StockCode As String, ByVal TransactionType As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnPoolAllocationList
            ' The pool's trades of the stock and trade code (SP, SS) not allocated yet.
            Dim picked As New HashSet(Of DataRow)(PoolTrades(Function(r) Same(r("qStockCode"), StockCode) AndAlso Same(r("qTrnCode"), TransactionType) AndAlso Not PoolAllocated(r)))
            Return TradeFigures(RowsWhere(New DsProEqtFo.FoEqtPositionTrnDataTable, Function(r) picked.Contains(r)))
        End Function

        Public Function GetFoEqtPositionTrnByMultipleStkTrnID(ByVal SelectedTranList As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IRadarStockService.GetFoEqtPositionTrnByMultipleStkTrnID
            ' The trades named in the list.
            Dim ids As String() = TradeIDs(SelectedTranList)
            Return TradeFigures(RowsWhere(New DsProEqtFo.FoEqtPositionTrnDataTable, Function(r) ids.Contains(Text(r("qStkTrnID")), StringComparer.OrdinalIgnoreCase)))
        End Function

        ''' <summary>The trades' units, price, proceeds and fees, 0 where the store holds none (the allocation screens sum them).</summary>
        Private Shared Function TradeFigures(ByVal trades As DsProEqtFo.FoEqtPositionTrnDataTable) As DsProEqtFo.FoEqtPositionTrnDataTable
            For Each trade As DataRow In trades.Rows
                For Each column As String In s_PoolFees.Concat({"AlloQty", "AlloPrice", "GrossProceed", "NetProceed"})
                    If IsDBNull(trade(column)) Then trade(column) = 0
                Next
            Next
            trades.AcceptChanges()
            Return trades
        End Function

        ''' <summary>
        ''' The pool's sub-pools: each fund group holding funds of the pool, with the count of those funds,
        ''' their cash available (a buy) or holding of the stock (a sale), no units allocated yet and, for a
        ''' sale, the units their withdrawal orders (RTCOrderList) sell of the stock.
        ''' </summary>
        Public Function GetSubPoolFundAllocationView(ByVal StockCode As String, ByVal BuySell As String) As DsProEqtFo.sp_PoolSubPoolAllocationDataTable Implements IRadarStockService.GetSubPoolFundAllocationView
            Dim sell As Boolean = Same(BuySell, "SELL")
            Dim pool As String() = PoolFunds()
            Dim result As New DsProEqtFo.sp_PoolSubPoolAllocationDataTable
            For Each assigned In Table("aaAAAFundGrpAssignSdf").Select().Where(Function(a) pool.Contains(Text(a("qFundCode")), StringComparer.OrdinalIgnoreCase)).GroupBy(Function(a) Text(a("qFundGrpCode")))
                Dim funds As String() = assigned.Select(Function(a) Text(a("qFundCode"))).Distinct(StringComparer.OrdinalIgnoreCase).ToArray()
                Dim row As DataRow = result.NewRow()
                row("qFundGrpCode") = assigned.Key
                row("FundGrpName") = Desc("FundGrpName", "aaAAAFundGrpSdf", "qFundGrpCode", assigned.Key)
                row("FundCount") = funds.Length.ToString()
                row("CashAvailable") = funds.Sum(Function(f) If(sell, GetCurrentHolding(f, StockCode), CDbl(GetFundCashAvailable(f, ""))))
                row("Allocation") = 0
                row("TotalWithdrawal") = Text(If(sell, PoolOrders(Function(order) Same(order("Withdrawal"), True) AndAlso Same(order("qStockCode"), StockCode) AndAlso Same(order("TranType"), "Sell") AndAlso funds.Contains(Text(order("qFundCode")), StringComparer.OrdinalIgnoreCase)).Sum(Function(order) Num(order("OrderQty"))), 0))
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetPoolFundCashAvailableListing(ByVal Strategy As String, ByVal CashPct As String, ByVal TotalUnitDone As Double, ByVal Price As Double, ByVal TotalExpenses As Double, ByVal ExchangeRate As Double, ByVal TotalNetProceed As Double, ByVal SubPoolList As String, ByVal SubPoolAllocation As String) As DsProEqtFo.PoolFundCashAvailable_ListingDataTable Implements IRadarStockService.GetPoolFundCashAvailableListing
            Return PoolSplit(New DsProEqtFo.PoolFundCashAvailable_ListingDataTable, "", CashPct, TotalUnitDone, Price, TotalExpenses, ExchangeRate, TotalNetProceed, SubPoolList)
        End Function

        Public Function GetPoolFundCashAvailableListing_Sell(ByVal Strategy As String, ByVal CashPct As String, ByVal TotalUnitDone As Double, ByVal Price As Double, ByVal TotalExpenses As Double, ByVal StockCode As String, ByVal ExchangeRate As Double, ByVal TotalNetProceed As Double, ByVal SubPoolList As String, ByVal SubPoolAllocation As String) As DsProEqtFo.PoolFundCashAvailable_Listing_SellDataTable Implements IRadarStockService.GetPoolFundCashAvailableListing_Sell
            Return PoolSplit(New DsProEqtFo.PoolFundCashAvailable_Listing_SellDataTable, StockCode, CashPct, TotalUnitDone, Price, TotalExpenses, ExchangeRate, TotalNetProceed, SubPoolList)
        End Function

        ''' <summary>
        ''' The split of a pool trade over the pool's funds of the sub-pools picked (all the pool's funds where
        ''' none is), one row a fund holding cash (a buy) or the stock (a sale, stockCode given), laid out as the
        ''' allocation sheet's columns A to L: fund, name, cash available or holding, the cash %, the rate, units,
        ''' price, gross proceed, expenses (column I), net proceed (column J), net proceed in the fund's currency,
        ''' BUY or SELL. A fund takes the cash % of its cash (the units it buys at the trade's net proceed a unit,
        ''' its cash turned into the trade's currency at the rate) or of its holding, in whole units (the largest
        ''' remainders take the units left over); its gross proceed, expenses and net proceed are its share of the
        ''' units done, to the cent (the fund taking most units takes the cents left over).
        ''' </summary>
        Private Function PoolSplit(Of T As DataTable)(ByVal result As T, ByVal stockCode As String, ByVal cashPct As String, ByVal unitsDone As Double, ByVal price As Double, ByVal expenses As Double, ByVal rate As Double, ByVal netProceed As Double, ByVal subPools As String) As T
            Dim sell As Boolean = stockCode <> ""
            Dim pct As Double
            Double.TryParse(cashPct, NumberStyles.Number, CultureInfo.CurrentCulture, pct)
            Dim groups As String() = If(subPools, "").Split(","c).Select(Function(g) g.Trim()).Where(Function(g) g <> "").ToArray()
            Dim funds As String() = PoolFunds().Where(Function(f) groups.Length = 0 OrElse
                Table("aaAAAFundGrpAssignSdf").Select().Any(Function(a) Same(a("qFundCode"), f) AndAlso groups.Contains(Text(a("qFundGrpCode")), StringComparer.OrdinalIgnoreCase))).ToArray()
            Dim held As Double() = funds.Select(Function(f) If(sell, GetCurrentHolding(f, stockCode), CDbl(GetFundCashAvailable(f, "")))).ToArray()
            Dim unitCost As Double = If(unitsDone = 0, 0, netProceed / unitsDone)
            Dim exact As Double() = held.Select(Function(h) If(sell, h * pct / 100, If(unitCost = 0, 0, h * pct / 100 * rate / unitCost))).ToArray()
            Dim units As Double() = exact.Select(Function(x) Math.Floor(x)).ToArray()
            Dim left As Integer = CInt(Math.Round(exact.Sum()) - units.Sum())
            For Each i As Integer In Enumerable.Range(0, funds.Length).OrderByDescending(Function(k) exact(k) - units(k)).Take(Math.Max(left, 0))
                units(i) += 1
            Next
            Dim taken As Integer() = Enumerable.Range(0, funds.Length).Where(Function(k) held(k) > 0).ToArray()
            Dim shares As New Dictionary(Of String, Double())
            Dim totals As New Dictionary(Of String, Double) From {{"GrossProceed", Math.Round(unitsDone * price, 2)}, {"Expenses", expenses}, {"NetProceed", netProceed}}
            For Each figure In totals
                Dim amounts As Double() = units.Select(Function(u) If(unitsDone = 0, 0, Math.Round(figure.Value * u / unitsDone, 2))).ToArray()
                If taken.Length > 0 AndAlso unitsDone <> 0 Then
                    Dim most As Integer = taken.OrderByDescending(Function(k) units(k)).First()
                    amounts(most) = Math.Round(figure.Value * units.Sum() / unitsDone, 2) - amounts.Where(Function(a, k) k <> most).Sum()
                End If
                shares(figure.Key) = amounts
            Next
            For Each i As Integer In taken
                Dim row As DataRow = result.NewRow()
                row("qFundCode") = funds(i)
                row("FundName") = Desc("FundName", "aaAAAFundSdf", "qFundCode", funds(i))
                row(If(sell, "CurrentHolding", "CashAvailable")) = held(i)
                row("AlloCashPct") = pct
                row("ExchangeRate") = rate
                row("AlloQty") = units(i)
                row("AlloPrice") = price
                row("GrossProceed") = shares("GrossProceed")(i)
                row("Expenses") = shares("Expenses")(i)
                row("NetProceed") = shares("NetProceed")(i)
                row("NetProceedFC") = Math.Round(If(rate = 0, shares("NetProceed")(i), shares("NetProceed")(i) / rate), 2)
                row("TranType") = If(sell, "SELL", "BUY")
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' The allocation sheet saved (its columns as PoolSplit lays them out; the totals and blank rows name no
        ''' fund): each fund's share with units is kept for the stock (PoolFundAllocation) with the trade's rate.
        ''' </summary>
        Public Function SaveRTCAllocation(ByVal tableValue As DataTable, ByVal StockCode As String, ByVal Strategy As String, ByVal ExchangeRate As Double) As Boolean Implements IRadarStockService.SaveRTCAllocation
            For Each row As DataRow In tableValue.Rows
                Dim fundCode As String = If(Text(row(0)), "").Trim()
                If fundCode = "" OrElse Num(row(5)) <= 0 OrElse Find("qFundCode", "aaAAAFundSdf", "qFundCode", fundCode) Is Nothing Then Continue For
                Insert("PoolFundAllocation", "qFundCode", fundCode, "qStockCode", StockCode, "TranType", Text(row(11)), "AlloQty", Num(row(5)), "AlloPrice", Num(row(6)), "GrossProceed", Num(row(7)),
                       "Expenses", Num(row(8)), "NetProceed", Num(row(9)), "NetProceedFC", Num(row(10)), "ExchangeRate", ExchangeRate, "KeyInDate", Now)
            Next
            Return True
        End Function

        Public Sub UpdateAllocatedPoolTradeByMultipleStkTrnID(ByVal SelectedTranList As String) Implements IRadarStockService.UpdateAllocatedPoolTradeByMultipleStkTrnID
            ' The trades named in the list are marked allocated.
            Dim ids As String() = TradeIDs(SelectedTranList)
            MarkPoolTrades(Table("FoEqtPositionTrn").Select().Where(Function(r) ids.Contains(Text(r("qStkTrnID")), StringComparer.OrdinalIgnoreCase)).ToArray(), "1")
        End Sub

        ''' <summary>Takes back the allocations of the stock's buy (SP) or sell (SS) pool trades: the funds' shares
        ''' kept go and the trades are allocated no more.</summary>
        Public Sub DeletePoolAllocationByStock_TrnCode(ByVal Stock As String, ByVal SS As String) Implements IRadarStockService.DeletePoolAllocationByStock_TrnCode
            Delete("PoolFundAllocation", "qStockCode", Stock, "TranType", If(SS = "SP", "BUY", "SELL"))
            MarkPoolTrades(PoolTrades(Function(r) Same(r("qStockCode"), Stock) AndAlso Same(r("qTrnCode"), SS)), "0")
        End Sub

        Private Shared Sub MarkPoolTrades(ByVal trades As DataRow(), ByVal mark As String)
            Dim store As DataTable = Table("FoEqtPositionTrn")
            SyncLock store
                If Not store.Columns.Contains("PoolAllocated") Then store.Columns.Add("PoolAllocated", GetType(String))
                For Each trade As DataRow In trades
                    trade("PoolAllocated") = mark
                Next
                store.AcceptChanges()
            End SyncLock
        End Sub

        ''' <summary>
        ''' The fund's equity holdings now (each position on the latest date it is held), one row a stock held:
        ''' units, the stock's last price (GetSingleStockPriceSingleFund), cost and market value in the fund's
        ''' currency (at the rate of the stock's currency on the business date, 1 where none is stored), the
        ''' gain or loss, and the weight in the fund's latest NAV (%).
        ''' </summary>
        Public Function GetPoolRTCFundView(ByVal FundCode As String) As DsProEqtFo.PoolRTCFundViewDataTable Implements IRadarStockService.GetPoolRTCFundView
            Dim result As New DsProEqtFo.PoolRTCFundViewDataTable
            Dim nav As Double = LatestNav(FundCode)
            Dim fundCurrency As String = Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", FundCode)
            For Each stock In LatestHoldings("qFundCode", If(FundCode, "")).Where(Function(r) Same(r("qProductType"), "EQT")).GroupBy(Function(r) Text(r("qStockCode"))).OrderBy(Function(g) g.Key)
                Dim units As Double = stock.Sum(Function(r) Num(r("UnitFaceValue")))
                If units <= 0 Then Continue For
                Dim price As Double = CDbl(GetSingleStockPriceSingleFund(stock.Key, FundCode))
                Dim rate As Double = CDbl(ExchangeRate(Desc("StockCurrency", "aaAAASecuritySdf", "qStockCode", stock.Key), fundCurrency, Calendar.BizDate(0, 0)))
                If rate = 0 Then rate = 1
                Dim cost As Double = Math.Round(stock.Sum(Function(r) Num(r("CostSC"))) * rate, 2)
                Dim value As Double = Math.Round(units * price * rate, 2)
                Dim row As DataRow = result.NewRow()
                row("qStockCode") = stock.Key
                row("StockName") = Desc("StockName", "aaAAASecuritySdf", "qStockCode", stock.Key)
                row("UnitFaceValue") = units
                row("PriceCurr") = Text(price)
                row("CostFC") = Text(cost)
                row("MarketValueFC") = Text(value)
                row("UnGnL") = value - cost
                row("NavPct") = If(nav = 0, 0, Math.Round(value / nav * 100, 4))
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

    End Class

End Namespace
