' Stand-in for the application server's listings of the portfolio, equity, transaction and capital services.

''' <summary>
''' What the portfolio, equity, transaction and capital service operations answer with: the store's
''' rows (SdfStore.Filtered) together with the store's columns the typed table does not declare, as
''' the screens' grids and look-ups show them.
''' </summary>
Public Module PortfolioStore

    ''' <summary>The value as a filter: no value, "", "ALL" or the wildcard "%%" matches any row.</summary>
    Public Function KeyOrAll(ByVal value As String) As Object
        If String.IsNullOrEmpty(value) OrElse value.Trim() = "" OrElse value.Trim().Equals("ALL", StringComparison.OrdinalIgnoreCase) OrElse value.Trim() = "%%" Then Return Nothing
        Return value
    End Function

    ''' <summary>The store's rows of the result's table matching the (column, value) pairs, with all the store's columns.</summary>
    Public Function ListRows(Of T As DataTable)(ByVal result As T, ByVal ParamArray columnValues() As Object) As T
        For Each column As DataColumn In Table(result.TableName).Columns
            If Not result.Columns.Contains(column.ColumnName) Then result.Columns.Add(column.ColumnName, column.DataType)
        Next
        Return Filtered(result, columnValues)
    End Function

    ''' <summary>
    ''' The store's rows of the table named matching the (column, value) pairs, as a plain table (a
    ''' table with no columns cannot be sent, so an empty one carries a single Result column).
    ''' </summary>
    Public Function Listing(ByVal tableName As String, ByVal ParamArray columnValues() As Object) As DataTable
        Dim result As DataTable = Table(tableName).Clone()
        If result.Columns.Count = 0 Then result.Columns.Add("Result", GetType(String))
        Return Filtered(result, columnValues)
    End Function

    ''' <summary>
    ''' True unless the trade of the unsettled view (pv_BoAAAPositionTrnSelectUnSettleTrn) is marked settled (SettFlag 1):
    ''' a settlement holds it until reversed.
    ''' </summary>
    Public Function Unsettled(ByVal row As DataRow) As Boolean
        Return Not (row.Table.Columns.Contains("SettFlag") AndAlso Text(row("SettFlag")) = "1")
    End Function

    ''' <summary>True when the stored row is marked reversed (ReversalFlag 1).</summary>
    Public Function Reversed(ByVal row As DataRow) As Boolean
        Return row.Table.Columns.Contains("ReversalFlag") AndAlso Text(row("ReversalFlag")) = "1"
    End Function

    ''' <summary>The sum of the column over the store's rows of the table named that match the (column, value) pairs.</summary>
    Public Function SumOf(ByVal tableName As String, ByVal column As String, ByVal ParamArray columnValues() As Object) As Decimal
        Dim rows As DataTable = Listing(tableName, columnValues)
        If Not rows.Columns.Contains(column) Then Return 0
        Return rows.Rows.Cast(Of DataRow).Where(Function(r) IsNumeric(r(column))).Sum(Function(r) CDec(r(column)))
    End Function

    ''' <summary>The fund's latest NAV (BoAAANavTwrrHst, 0 when it has none), on or before the date where one is given.</summary>
    Public Function LatestNav(ByVal fundCode As String, Optional ByVal onDate As Date? = Nothing) As Double
        Return Table("BoAAANavTwrrHst").Select().Where(Function(r) Same(r("qFundCode"), fundCode) AndAlso (Not onDate.HasValue OrElse InRange(r, "ValueDate", Date.MinValue, onDate.Value))) _
            .OrderByDescending(Function(r) r("ValueDate")).Select(Function(r) Num(r("NAV"))).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Each fund row of the allocation table gets its NAV (latest) and the room the fund's limits leave
    ''' for the stock as MaxLimit, MaxLimitAdj and Threshold (no rule: no limit), exchange rate 1.
    ''' </summary>
    Public Sub FillLimitRoom(ByVal allocation As DataTable, ByVal stockCode As String)
        For Each row As DataRow In allocation.Rows
            If row.RowState = DataRowState.Deleted OrElse Text(row("qFundCode")) = "" Then Continue For
            Dim fundCode As String = Text(row("qFundCode"))
            Dim hasRule As Boolean, ruleMax As Double
            Dim room As Double = AvailableLimit(fundCode, stockCode, 0, hasRule, ruleMax)
            row("NAV") = LatestNav(fundCode)
            row("MaxLimit") = room
            row("MaxLimitAdj") = room
            row("Threshold") = room
            row("ExchangeRate") = 1
            row("LimitFlag") = hasRule
        Next
    End Sub

End Module
