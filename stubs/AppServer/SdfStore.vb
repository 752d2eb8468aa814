' Stand-in for the application server's look-ups of the static data (SDF) services: filters on the store.
Imports System.Globalization

''' <summary>
''' What the SDF service operations answer with. Filtered: the store's rows of the result's table
''' that match the (column, value) pairs given, where a value holding % is a LIKE pattern ("%%"
''' matches any row), Nothing matches any row and a column the store's table lacks filters nothing.
''' FilteredFrom reads a view's or look-up's rows from its base table; FilteredBetween keeps a date range.
''' DynamicLookUp: the (key, description) rows of a store table named by the caller.
''' LatestRate / ExchangeRate: the stored currency rates (aaAAACurrencyRateSdf) on a date.
''' Upsert: updates the store's row with the key pairs given (the first keyCount pairs), or adds it.
''' </summary>
Public Module SdfStore

    Public Function Filtered(Of T As DataTable)(ByVal result As T, ByVal ParamArray columnValues() As Object) As T
        Return RowsWhere(result, Function(row) MatchesPattern(row, columnValues))
    End Function

    ''' <summary>Filtered, reading the rows of the store's table named (a view or look-up answers from its base table).</summary>
    Public Function FilteredFrom(Of T As DataTable)(ByVal tableName As String, ByVal result As T, ByVal ParamArray columnValues() As Object) As T
        Dim name As String = result.TableName
        result.TableName = tableName
        Try
            Filtered(result, columnValues)
        Finally
            result.TableName = name
        End Try
        Return result
    End Function

    ''' <summary>Filtered, keeping only the rows whose date column lies between the two dates given.</summary>
    Public Function FilteredBetween(Of T As DataTable)(ByVal result As T, ByVal column As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal ParamArray columnValues() As Object) As T
        Return RowsWhere(result, Function(row) MatchesPattern(row, columnValues) AndAlso row.Table.Columns.Contains(column) AndAlso Not IsDBNull(row(column)) AndAlso CDate(ToType(row(column), GetType(Date))).Date >= fromDate.Date AndAlso CDate(ToType(row(column), GetType(Date))).Date <= toDate.Date)
    End Function

    Public Function Upsert(ByVal tableName As String, ByVal keyCount As Integer, ByVal ParamArray columnValues() As Object) As Boolean
        Dim keys As Object() = columnValues.Take(keyCount * 2).ToArray()
        Dim store As DataTable = Table(tableName)
        SyncLock store
            Dim row As DataRow = store.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Matches(r, keys))
            If row Is Nothing Then
                Insert(tableName, columnValues)
                Return True
            End If
            For i As Integer = 0 To columnValues.Length - 2 Step 2
                Dim column As String = CStr(columnValues(i))
                If Not store.Columns.Contains(column) Then store.Columns.Add(column, GetType(String))
                row(column) = ToType(columnValues(i + 1), store.Columns(column).DataType)
            Next
            store.AcceptChanges()
        End SyncLock
        Return True
    End Function

    ''' <summary>
    ''' The rows of the store's table named, as (key, description) pairs: the key matches the pattern
    ''' given and the rows meet the condition (a DataTable filter expression; ignored where it cannot be read).
    ''' </summary>
    Public Function DynamicLookUp(Of T As DataTable)(ByVal result As T, ByVal tableName As String, ByVal keyColumn As String, ByVal descColumn As String, ByVal key As String, ByVal condition As String) As T
        Dim source As DataTable = Table(tableName)
        For Each name As String In {keyColumn, descColumn}
            If Not result.Columns.Contains(name) Then result.Columns.Add(name, If(source.Columns.Contains(name), source.Columns(name).DataType, GetType(String)))
        Next
        Dim rows As DataRow() = source.Select()
        If Not String.IsNullOrEmpty(condition) Then
            Try
                rows = source.Select(condition)
            Catch ex As Exception
            End Try
        End If
        For Each row As DataRow In rows.Where(Function(r) MatchesPattern(r, {keyColumn, If(String.IsNullOrEmpty(key), Nothing, key)}))
            Dim target As DataRow = result.NewRow()
            target(keyColumn) = ToType(row(keyColumn), result.Columns(keyColumn).DataType)
            If source.Columns.Contains(descColumn) Then target(descColumn) = ToType(row(descColumn), result.Columns(descColumn).DataType)
            result.Rows.Add(target)
        Next
        result.AcceptChanges()
        Return result
    End Function

    ''' <summary>The fund's agent: the one of its latest agent history row (_AgentFundHst), else the fund's own (aaAAAFundSdf).</summary>
    Public Function FundAgent(ByVal fundCode As String) As String
        Dim history As DataTable = Table("_AgentFundHst")
        If history.Columns.Contains("qFundCode") Then
            Dim latest As DataRow = history.Select("qFundCode = '" & fundCode.Replace("'", "''") & "'", "EffectiveDate DESC").FirstOrDefault()
            If latest IsNot Nothing Then Return Text(latest("qAgentCode"))
        End If
        Return Desc("AgentCode", "aaAAAFundSdf", "qFundCode", fundCode)
    End Function

    ''' <summary>
    ''' The latest stored rate row (aaAAACurrencyRateSdf) of the currency in the other currency (qCommodityCurrID,
    ''' qPriceCurrID), dated on or before the date given; Nothing where none is stored.
    ''' </summary>
    Public Function LatestRate(ByVal currency As String, ByVal inCurrency As String, ByVal onDate As Date) As DataRow
        Dim dated = Function(r As DataRow) CDate(ToType(r("CurrencyDate"), GetType(Date)))
        Return Table("aaAAACurrencyRateSdf").Select().Where(Function(r) Matches(r, {"qCommodityCurrID", currency, "qPriceCurrID", inCurrency}) AndAlso Not IsDBNull(r("CurrencyDate")) AndAlso dated(r).Date <= onDate.Date).OrderByDescending(dated).FirstOrDefault()
    End Function

    ''' <summary>
    ''' How much of the second currency one unit of the first is worth on the date: 1 in its own currency, else
    ''' the buy rate of the latest stored rate of the pair (LatestRate), or the inverse of the reverse pair's;
    ''' 0 where neither is stored.
    ''' </summary>
    Public Function ExchangeRate(ByVal fromCurrency As String, ByVal toCurrency As String, ByVal onDate As Date) As Decimal
        If Same(fromCurrency, toCurrency) Then Return 1D
        Dim rate As DataRow = LatestRate(fromCurrency, toCurrency, onDate)
        If rate IsNot Nothing Then Return CDec(Val(Text(rate("BuyRate"))))
        rate = LatestRate(toCurrency, fromCurrency, onDate)
        If rate Is Nothing OrElse Val(Text(rate("BuyRate"))) = 0 Then Return 0D
        Return 1D / CDec(Val(Text(rate("BuyRate"))))
    End Function

    Private Function MatchesPattern(ByVal row As DataRow, ByVal columnValues() As Object) As Boolean
        For i As Integer = 0 To columnValues.Length - 2 Step 2
            Dim column As String = CStr(columnValues(i))
            Dim value As Object = columnValues(i + 1)
            If value Is Nothing OrElse Not row.Table.Columns.Contains(column) Then Continue For
            If TypeOf value Is String AndAlso CStr(value).Contains("%") Then
                Dim pattern As String = CStr(value).Replace("[", "[[]").Replace("*", "[*]").Replace("?", "[?]").Replace("#", "[#]").Replace("%", "*")
                If Not If(Text(row(column)), "").ToUpper(CultureInfo.InvariantCulture) Like pattern.ToUpper(CultureInfo.InvariantCulture) Then Return False
            ElseIf Not Same(row(column), value) Then
                Return False
            End If
        Next
        Return True
    End Function

End Module
