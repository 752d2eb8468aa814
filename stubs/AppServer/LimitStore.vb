' Stand-in for the application server's limit engine, approvals and trade matching: answers from the in-memory store.
Imports System.Globalization

''' <summary>
''' What the limit, compliance and matching operations answer with. A fund's limit is the lowest
''' Limit_MAX of its active _Limit_FundLimitType rows (narrowed to the limit types the stock's
''' _Limit_StockAttribute rows name, where it has any); what is used of it is the OrderCost of the
''' fund's and stock's FoTempWorkingTrn rows, and for a bond also what the fund's booked trades in it hold
''' (BondHeld). A limit check compares that limit with the amount it
''' is sent; a trade match pairs the stored broker rows (Source CSV) of FoCTMPositionTrn with the
''' keys it is sent.
''' </summary>
Public Module LimitStore

    Private Const NoLimit As Double = 1000000000000.0

    ''' <summary>A copy of the store's rows of the table (all its columns) that match the pairs given.</summary>
    Public Function StoreRows(ByVal tableName As String, ByVal ParamArray columnValues() As Object) As DataTable
        Dim source As DataTable = Table(tableName)
        SyncLock source
            Dim result As DataTable = source.Clone()
            For Each row As DataRow In source.Rows
                If row.RowState <> DataRowState.Deleted AndAlso Matches(row, columnValues) Then result.ImportRow(row)
            Next
            result.AcceptChanges()
            Return result
        End SyncLock
    End Function

    ''' <summary>The stored value as a number (0 for none).</summary>
    Public Function Num(ByVal value As Object) As Double
        Dim d As Double
        If Double.TryParse(If(Text(value), ""), NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
        Return 0
    End Function

    Private Function Flag(ByVal row As DataRow, ByVal column As String) As Boolean
        Return row.Table.Columns.Contains(column) AndAlso Not IsDBNull(row(column)) AndAlso CBool(ToType(row(column), GetType(Boolean)))
    End Function

    Private Function Active(ByVal row As DataRow) As Boolean
        Return Not row.Table.Columns.Contains("ActiveFlag") OrElse IsDBNull(row("ActiveFlag")) OrElse Flag(row, "ActiveFlag")
    End Function

    ''' <summary>The active limit rows of the fund that apply to the stock.</summary>
    Private Function LimitRules(ByVal fundCode As String, ByVal stockCode As String) As DataRow()
        Dim types As String() = StoreRows("_Limit_StockAttribute", "qStockCode", stockCode).Rows.Cast(Of DataRow)() _
            .Where(Function(r) r.Table.Columns.Contains("LimitType")).Select(Function(r) Text(r("LimitType"))).ToArray()
        Return StoreRows("_Limit_FundLimitType", "qFundCode", fundCode).Rows.Cast(Of DataRow)() _
            .Where(Function(r) Active(r) AndAlso (String.IsNullOrEmpty(stockCode) OrElse types.Length = 0 OrElse types.Contains(Text(r("LimitType")), StringComparer.OrdinalIgnoreCase))).ToArray()
    End Function

    ''' <summary>What the fund's working transactions in the stock already use.</summary>
    Private Function Used(ByVal fundCode As String, ByVal stockCode As String) As Double
        Return StoreRows("FoTempWorkingTrn", "qFundCode", fundCode, "qStockCode", If(String.IsNullOrEmpty(stockCode), Nothing, stockCode)).Rows.Cast(Of DataRow)() _
            .Sum(Function(r) If(r.Table.Columns.Contains("OrderCost"), Num(r("OrderCost")), 0))
    End Function

    ''' <summary>
    ''' The room left under the fund's limit for the stock after the amount: ruleMax is the limit
    ''' and hasRule tells whether one is set (without one the room is unlimited).
    ''' </summary>
    Public Function AvailableLimit(ByVal fundCode As String, ByVal stockCode As String, ByVal amount As Double, ByRef hasRule As Boolean, ByRef ruleMax As Double) As Double
        Dim rules As DataRow() = LimitRules(fundCode, stockCode)
        hasRule = rules.Length > 0
        If Not hasRule Then
            ruleMax = 0
            Return NoLimit
        End If
        ruleMax = rules.Min(Function(r) Num(r("Limit_MAX")))
        Return ruleMax - Used(fundCode, stockCode) - amount
    End Function

    ''' <summary>
    ''' What the fund's booked trades in the bond hold, as the bond trade screens weigh a trade's proceeds against the
    ''' room under its limit: the proceeds of its FoBndPositionTrn trades in the bond, a purchase's (code ending in P)
    ''' adding and a sale's (ending in S) taking off, each counted by its size whatever sign it is stored with (its
    ''' cost where it has none). Left out: the trades cancelled or rejected (Uploaded C, AC, BC), the orders not yet
    ''' dealt (O, OA, OB, OK, OC), those reversed (ReversalFlag 1) and the trade being amended (exceptTrnID). A trade
    ''' waiting in Breach Approval (AB, BB) holds its proceeds. Never below 0: sales of holdings bought before these
    ''' trades free no room beyond the limit.
    ''' </summary>
    Public Function BondHeld(ByVal fundCode As String, ByVal stockCode As String, Optional ByVal exceptTrnID As String = Nothing) As Double
        Dim held As Double = 0
        For Each trade As DataRow In StoreRows("FoBndPositionTrn", "qFundCode", fundCode, "qStockCode", stockCode).Rows
            Dim code As String = If(Text(trade("qTrnCode")), "").Trim().ToUpperInvariant()
            Dim flag As String = If(trade.Table.Columns.Contains("Uploaded"), If(Text(trade("Uploaded")), ""), "").Trim().ToUpperInvariant()
            If Not (code.EndsWith("P") OrElse code.EndsWith("S")) OrElse {"C", "AC", "BC"}.Contains(flag) OrElse flag.StartsWith("O") OrElse Reversed(trade) Then Continue For
            If Not String.IsNullOrEmpty(exceptTrnID) AndAlso Same(trade("qBndTrnID"), exceptTrnID) Then Continue For
            Dim proceeds As Double = If(trade.Table.Columns.Contains("Proceed"), Math.Abs(Num(trade("Proceed"))), 0)
            If proceeds = 0 AndAlso trade.Table.Columns.Contains("Cost") Then proceeds = Math.Abs(Num(trade("Cost")))
            held += If(code.EndsWith("P"), proceeds, -proceeds)
        Next
        Return Math.Max(0, held)
    End Function

    ''' <summary>
    ''' The breaches of the amount against the fund's limits for the stock: one row per limit the
    ''' used amount and the new one exceed, none when within every limit. With a source table,
    ''' each of its rows (qFundCode, qStockCode and an amount column) is checked.
    ''' </summary>
    Public Function BreachDetails(ByVal source As DataTable, ByVal fundCode As String, ByVal stockCode As String, ByVal amount As Double) As DataTable
        Dim result As New DataTable("BreachDetails")
        For Each column As String In {"qFundCode", "qStockCode", "LimitType", "BreachDesc"}
            result.Columns.Add(column, GetType(String))
        Next
        For Each column As String In {"RuleMax", "Threshold", "OrderAmount", "OrderUsed"}
            result.Columns.Add(column, GetType(Double))
        Next
        Dim checks As New List(Of Tuple(Of String, String, Double))
        If source Is Nothing Then
            checks.Add(Tuple.Create(fundCode, stockCode, amount))
        Else
            Dim amountColumn As String = {"OrderAmount", "Amount", "FaceValue", "NetProceed", "OrderCost"}.FirstOrDefault(Function(c) source.Columns.Contains(c))
            For Each row As DataRow In source.Rows
                If row.RowState = DataRowState.Deleted OrElse Not source.Columns.Contains("qFundCode") Then Continue For
                checks.Add(Tuple.Create(Text(row("qFundCode")), If(source.Columns.Contains("qStockCode"), Text(row("qStockCode")), stockCode), If(amountColumn Is Nothing, 0, Num(row(amountColumn)))))
            Next
        End If
        For Each check In checks
            Dim usedAmount As Double = Used(check.Item1, check.Item2)
            For Each rule As DataRow In LimitRules(check.Item1, check.Item2)
                Dim ruleMax As Double = Num(rule("Limit_MAX"))
                If usedAmount + check.Item3 <= ruleMax Then Continue For
                result.Rows.Add(check.Item1, check.Item2, Text(rule("LimitType")), "Limit " & Text(rule("LimitType")) & " of fund " & check.Item1 & " exceeded: " & (usedAmount + check.Item3).ToString("N2", CultureInfo.InvariantCulture) & " > " & ruleMax.ToString("N2", CultureInfo.InvariantCulture),
                                ruleMax, If(rule.Table.Columns.Contains("ThresHold"), Num(rule("ThresHold")), 0), check.Item3, usedAmount)
            Next
        Next
        result.AcceptChanges()
        Return result
    End Function

    ''' <summary>The room left under each active limit after the amount (a negative room is a breach).</summary>
    Public Function BatchLimit(Of T As DataTable)(ByVal result As T, ByVal amount As Double) As T
        For Each rule As DataRow In Table("_Limit_FundLimitType").Select()
            If Not Active(rule) Then Continue For
            Dim fundCode As String = Text(rule("qFundCode"))
            Dim row As DataRow = result.NewRow()
            row("qFundCode") = fundCode
            row("LimitType") = Text(rule("LimitType"))
            row("Available_Limit") = Num(rule("Limit_MAX")) - Used(fundCode, Nothing) - amount
            result.Rows.Add(row)
        Next
        result.AcceptChanges()
        Return result
    End Function

    ''' <summary>The veto check ("True" when the fund may deal in the stock), tenor and limit of a cash placement of the fund in the stock.</summary>
    Public Sub CashLimit(ByVal fundCode As String, ByVal stockCode As String, ByRef veto As String, ByRef tenor As Integer, ByRef threshold As Double, ByRef ruleMax As Double)
        Dim vetoError As String = ""
        veto = LimitStore.Veto(fundCode, stockCode, vetoError).ToString()
        Dim productType As String = Desc("qProductType", "aaAAASecuritySdf", "qStockCode", stockCode)
        Dim tenors As DataTable = StoreRows("_Limit_TenorLimitSdf", "qFundCode", fundCode, "qProductType", If(productType = "", Nothing, productType))
        tenor = If(tenors.Rows.Count > 0, CInt(Num(tenors.Rows(0)("Tenor"))), 0)
        Dim rules As DataRow() = LimitRules(fundCode, stockCode)
        ruleMax = If(rules.Length > 0, rules.Min(Function(r) Num(r("Limit_MAX"))), 0)
        threshold = If(rules.Length > 0 AndAlso rules(0).Table.Columns.Contains("ThresHold"), Num(rules(0)("ThresHold")), 0)
    End Sub

    ''' <summary>Fills the limit columns of each placement row the table holds.</summary>
    Public Sub CashLimits(ByVal dt As DataTable)
        If dt Is Nothing OrElse Not dt.Columns.Contains("qFundCode") OrElse Not dt.Columns.Contains("qStockCode") Then Return
        For Each row As DataRow In dt.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim veto As String = "", tenor As Integer, threshold As Double, ruleMax As Double
            CashLimit(Text(row("qFundCode")), Text(row("qStockCode")), veto, tenor, threshold, ruleMax)
            If dt.Columns.Contains("Veto") Then row("Veto") = ToType(veto, dt.Columns("Veto").DataType)
            If dt.Columns.Contains("LimitTenor") Then row("LimitTenor") = ToType(tenor, dt.Columns("LimitTenor").DataType)
            If dt.Columns.Contains("LimitThreshold") Then row("LimitThreshold") = ToType(threshold, dt.Columns("LimitThreshold").DataType)
            If dt.Columns.Contains("LimitRuleMax") Then row("LimitRuleMax") = ToType(ruleMax, dt.Columns("LimitRuleMax").DataType)
        Next
    End Sub

    ''' <summary>
    ''' True when the fund may deal in the stock: False (with the reason) when a _VetoStock row
    ''' names the stock or a _VetoFund row of the fund names it.
    ''' </summary>
    Public Function Veto(ByVal fundCode As String, ByVal stockCode As String, ByRef vetoError As String) As Boolean
        If StoreRows("_VetoStock", "VS_StockCode", stockCode).Rows.Count > 0 Then
            vetoError = "Stock " & stockCode & " is vetoed."
            Return False
        End If
        If StoreRows("_VetoFund", "VF_FundCode", fundCode, "VF_Veto", stockCode).Rows.Count > 0 Then
            vetoError = "Stock " & stockCode & " is vetoed for fund " & fundCode & "."
            Return False
        End If
        vetoError = ""
        Return True
    End Function

    ''' <summary>The price limit of the stock for a buy (MAX_Price) or a sell (MIN_Price); -1 (no limit) when none is set.</summary>
    Public Function PriceLimit(ByVal stockCode As String, ByVal tranType As String) As Double
        Dim rows As DataRow() = StoreRows("_Limit_PriceLimitSdf", "qStockCode", stockCode).Rows.Cast(Of DataRow)().Where(AddressOf Active).ToArray()
        If rows.Length = 0 Then Return -1
        Return Num(rows(0)(If(tranType = "S", "MIN_Price", "MAX_Price")))
    End Function

    ''' <summary>The dealer's total of the day: the value (OrderCost) of his working transactions.</summary>
    Public Function DealerTotal(ByVal fundCode As String, ByVal stockCode As String, ByVal totalType As String, ByVal dealer As String) As Double
        If totalType <> "VALUE" Then Return 0
        Return StoreRows("FoTempWorkingTrn", "KeyInBy", dealer).Rows.Cast(Of DataRow)().Sum(Function(r) If(r.Table.Columns.Contains("OrderCost"), Num(r("OrderCost")), 0))
    End Function

    ''' <summary>The dealer's transaction limit (with its additional limit) for the class; 0 when none is set.</summary>
    Public Function DealerLimit(ByVal dealer As String, ByVal assetClass As String) As Double
        Dim rows As DataTable = StoreRows("_Limit_TransactionLimitSdf", "qUserID", dealer, "ComplianceAssetClass", assetClass)
        If rows.Rows.Count = 0 Then Return 0
        Return Num(rows.Rows(0)("TransactionLimit")) + If(rows.Columns.Contains("AdditionalLimit"), Num(rows.Rows(0)("AdditionalLimit")), 0)
    End Function

    ''' <summary>The net proceeds the user approved on the date for the company (and asset class).</summary>
    Public Function ApprovedTotal(ByVal approvedBy As String, ByVal tradeDate As Date, ByVal companyID As String, ByVal assetClass As String) As Double
        Return StoreRows("FoAAAApprovalTrn", "ApprovedBy", approvedBy, "TradeDate", tradeDate.Date, "ComplianceAssetClass", assetClass).Rows.Cast(Of DataRow)() _
            .Where(Function(r) Not Flag(r, "ReversalFlag")).Sum(Function(r) Num(r("NetProceed")))
    End Function

    ''' <summary>The limit delegated to the user for the class and company on the date.</summary>
    Public Function DelegatedLimit(ByVal toUser As String, ByVal assetClass As String, ByVal companyID As String, ByVal onDate As Date) As Double
        Return StoreRows("_Limit_DelegationHst", "ToUser", toUser, "ComplianceAssetClass", assetClass, "qCompanyID", companyID).Rows.Cast(Of DataRow)() _
            .Where(Function(r) InPeriod(r, onDate)).Sum(Function(r) Num(r("DelegationAmt")))
    End Function

    Private Function InPeriod(ByVal row As DataRow, ByVal onDate As Date) As Boolean
        If row.Table.Columns.Contains("StartDate") AndAlso Not IsDBNull(row("StartDate")) AndAlso CDate(ToType(row("StartDate"), GetType(Date))).Date > onDate.Date Then Return False
        If row.Table.Columns.Contains("EndDate") AndAlso Not IsDBNull(row("EndDate")) AndAlso CDate(ToType(row("EndDate"), GetType(Date))).Date < onDate.Date Then Return False
        Return True
    End Function

    ''' <summary>The rows of the result's table whose column (a list like "UTI;UTC;") names one of the types given ("A;B;").</summary>
    Public Function TypedRows(Of T As DataTable)(ByVal result As T, ByVal column As String, ByVal types As String) As T
        Dim wanted As String() = If(types, "").Split(";"c).Where(Function(s) s <> "").ToArray()
        Return RowsWhere(result, Function(r) Not r.Table.Columns.Contains(column) OrElse If(Text(r(column)), "").Split(";"c).Any(Function(s) wanted.Contains(s, StringComparer.OrdinalIgnoreCase)))
    End Function

    ''' <summary>The local code the external code maps to, "N/A" when it maps to none.</summary>
    Public Function LocalCode(ByVal tableName As String, ByVal extColumn As String, ByVal localColumn As String, ByVal extCode As String) As String
        Dim code As String = Desc(localColumn, tableName, extColumn, extCode)
        Return If(code = "", "N/A", code)
    End Function

    ''' <summary>Adds the fund and stock mappings of the rows sent (columns SourceType, ExtCode/LocalCode of fund or stock).</summary>
    Public Function UploadMap(ByVal dt As DataTable, ByVal keyInBy As String) As Boolean
        If dt Is Nothing Then Return False
        For Each row As DataRow In dt.Rows
            For Each kind As String In {"Fund", "Stock"}
                If dt.Columns.Contains("Ext" & kind & "Code") AndAlso dt.Columns.Contains("q" & kind & "Code") Then
                    SdfStore.Upsert("FoCTMMap" & kind & "Pdf", 1, "qExtCode", Text(row("Ext" & kind & "Code")), "qLocalCode", Text(row("q" & kind & "Code")), "KeyInBy", keyInBy, "KeyInDate", Now)
                End If
            Next
        Next
        Return True
    End Function

    ''' <summary>The stored broker confirmations (Source CSV) of the trade with these keys.</summary>
    Public Function MatchTrade(Of T As DataTable)(ByVal result As T, ByVal brokerBIC As String, ByVal clientBIC As String, ByVal stockCode As String, ByVal trnCode As String, ByVal fundCode As String, ByVal cycle As Integer) As T
        Return Rows(result, "Source", "CSV", "BrokerBIC", brokerBIC, "ClientBIC", clientBIC, "qStockCode", stockCode, "qTrnCode", trnCode, "qFundCode", fundCode, "Cycle", cycle)
    End Function

    Private ReadOnly s_Matched As String() = {"M", "FM", "TM"}

    ''' <summary>The stored trades (Source INT) of the cycle whose MatchStatus is not a match.</summary>
    Public Function NotMatched(Of T As DataTable)(ByVal result As T, ByVal cycle As Integer) As T
        Return RowsWhere(result, Function(r) Matches(r, {"Source", "INT", "Cycle", cycle}) AndAlso Not IsMatched(r))
    End Function

    ''' <summary>The stored trades of the date and cycle whose MatchStatus is a match (M, FM, TM).</summary>
    Public Function Matched(Of T As DataTable)(ByVal result As T, ByVal tradeDate As Date, ByVal cycle As Integer) As T
        Return RowsWhere(result, Function(r) Matches(r, {"Source", "INT", "TradeDate", tradeDate.Date, "Cycle", cycle}) AndAlso IsMatched(r))
    End Function

    ''' <summary>Removes the stored trades of the date and cycle that are not matched.</summary>
    Public Sub DeleteUnmatched(ByVal tradeDate As Date, ByVal cycle As Integer)
        Dim store As DataTable = Table("FoCTMPositionTrn")
        SyncLock store
            For Each row As DataRow In store.Rows.Cast(Of DataRow)().Where(Function(r) Matches(r, {"TradeDate", tradeDate.Date, "Cycle", cycle}) AndAlso Not IsMatched(r)).ToArray()
                store.Rows.Remove(row)
            Next
        End SyncLock
    End Sub

    Private Function IsMatched(ByVal row As DataRow) As Boolean
        Return row.Table.Columns.Contains("MatchStatus") AndAlso s_Matched.Contains(If(Text(row("MatchStatus")), ""))
    End Function

    ''' <summary>The holdings on the date of the positions matching the (column, value) pairs: the last
    ''' row up to that day of each position's history (BoAAAPositionMstHst).</summary>
    Public Function HoldingsOn(ByVal onDate As Date, ByVal ParamArray columnValues() As Object) As DataRow()
        Return StoreRows("BoAAAPositionMstHst", columnValues).Select().Where(Function(r) InRange(r, "HistoryDate", Date.MinValue, onDate)).GroupBy(Function(r) Text(r("qMasterID"))) _
            .Select(Function(held) held.OrderBy(Function(r) CDate(ToType(r("HistoryDate"), GetType(Date)))).Last()).ToArray()
    End Function

    ''' <summary>The holdings now of the positions matching the (column, value) pairs: each position's
    ''' row of the latest date it is stored on (BoAAAPositionMstHst keeps a row a position a date); a
    ''' row stored without a history date, or without a position, stands alone.</summary>
    Public Function LatestHoldings(ByVal ParamArray columnValues() As Object) As DataRow()
        Return StoreRows("BoAAAPositionMstHst", columnValues).Select().GroupBy(Function(r) If(Text(r("qMasterID")) <> "", CObj(Text(r("qMasterID"))), CObj(r))) _
            .Select(Function(held) held.OrderBy(Function(r) If(IsDBNull(r("HistoryDate")), Date.MinValue, CDate(ToType(r("HistoryDate"), GetType(Date))))).Last()).ToArray()
    End Function

    ''' <summary>
    ''' Pairs the uploaded holdings of the counterparty (BoAAAPHMTempTrn) with the fund's stored
    ''' holding on the value date (AdjUFV: each holding's last BoAAAPositionMstHst row on or before it,
    ''' column UnitFaceValue, summed), naming the stock and its product type from the security master:
    ''' ME when a code is not mapped, MR when no holding is stored, MS when the units agree and MF when
    ''' they differ (DiffCheck the difference).
    ''' </summary>
    Public Function HoldingMatch(Of T As DataTable)(ByVal result As T, ByVal valueDate As Date, ByVal cpCode As String, ByVal fundCode As String) As T
        For Each ext As DataRow In StoreRows("BoAAAPHMTempTrn", "qCPCode", cpCode).Rows
            Dim row As DataRow = result.NewRow()
            For Each column As String In {"ExtFundCode", "ExtStockCode", "qFundCode", "qStockCode"}
                If ext.Table.Columns.Contains(column) Then row(column) = Text(ext(column))
            Next
            Dim extUFV As Double = If(ext.Table.Columns.Contains("ExtUFV"), Num(ext("ExtUFV")), 0)
            row("ExtUFV") = extUFV
            Dim fund As String = If(Text(row("qFundCode")), "")
            Dim stock As String = If(Text(row("qStockCode")), "")
            row("StockName") = Desc("StockName", "aaAAASecuritySdf", "qStockCode", stock)
            row("qProductType") = Desc("qProductType", "aaAAASecuritySdf", "qStockCode", stock)
            If fund = "" OrElse stock = "" OrElse fund = "N/A" OrElse stock = "N/A" Then
                row("MatchStatus") = "ME"
                row("DiffCheck") = extUFV
            Else
                Dim holding As DataRow() = HoldingsOn(valueDate, "qFundCode", fund, "qStockCode", stock)
                If holding.Length = 0 OrElse Not holding(0).Table.Columns.Contains("UnitFaceValue") Then
                    row("MatchStatus") = "MR"
                    row("DiffCheck") = extUFV
                Else
                    Dim held As Double = holding.Sum(Function(r) Num(r("UnitFaceValue")))
                    Dim diff As Double = extUFV - held
                    row("AdjUFV") = held
                    row("MatchStatus") = If(diff = 0, "MS", "MF")
                    row("DiffCheck") = diff
                End If
            End If
            result.Rows.Add(row)
        Next
        result.AcceptChanges()
        Return result
    End Function

    ''' <summary>Adds every row of the table to the store (the rows are sent as they stand).</summary>
    Public Sub InsertAll(ByVal dt As DataTable)
        If dt Is Nothing Then Return
        For Each row As DataRow In dt.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim pairs As New List(Of Object)
            For Each column As DataColumn In dt.Columns
                pairs.Add(column.ColumnName)
                pairs.Add(row(column))
            Next
            Insert(dt.TableName, pairs.ToArray())
        Next
    End Sub

    ''' <summary>Copies the source fund's row to the new fund code(s) with the names, prefixes and descriptions given, under the
    ''' agent given; False when the source is not stored.</summary>
    Public Function CopyFund(ByVal sourceFundCode As String, ByVal agentCode As String, ByVal fundCode As String, ByVal fundName As String, ByVal fundPrefix As String, ByVal fundDesc As String, ByVal fundCode2 As String, ByVal fundName2 As String, ByVal fundPrefix2 As String, ByVal fundDesc2 As String) As Boolean
        Dim source As DataTable = StoreRows("aaAAAFundSdf", "qFundCode", sourceFundCode)
        If source.Rows.Count = 0 Then Return False
        Dim given As String() = {"qFundCode", "FundName", "FundPrefix", "FundDesc", "AgentCode"}
        For Each target In {Tuple.Create(fundCode, fundName, fundPrefix, fundDesc), Tuple.Create(fundCode2, fundName2, fundPrefix2, fundDesc2)}
            If String.IsNullOrEmpty(target.Item1) Then Continue For
            Dim pairs As New List(Of Object) From {"qFundCode", target.Item1, "FundName", target.Item2, "FundPrefix", target.Item3, "FundDesc", target.Item4, "AgentCode", agentCode}
            For Each column As DataColumn In source.Columns
                If Not given.Contains(column.ColumnName) Then pairs.AddRange({column.ColumnName, source.Rows(0)(column)})
            Next
            SdfStore.Upsert("aaAAAFundSdf", 1, pairs.ToArray())
        Next
        Return True
    End Function

    ''' <summary>The valuation method set for the product and security type (_Setting ValMethod_PRODUCT_TYPE or ValMethod_PRODUCT).</summary>
    Public Function ValuationMethod(ByVal productType As String, ByVal securityType As String) As String
        Dim method As String = Setting("ValMethod_" & productType & "_" & securityType)
        Return If(method <> "", method, Setting("ValMethod_" & productType))
    End Function

End Module
