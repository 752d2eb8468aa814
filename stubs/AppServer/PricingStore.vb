' Stand-in for the application server's pricing, processing and accounting runs: answers computed from the store.
Imports System.Globalization

''' <summary>
''' What the processing, unit pricing, asset class pricing and accounting services answer with.
''' AllOr: a fund/stock argument meaning "every row" ("", "%%", "ALL", Nothing) becomes Nothing.
''' PlainRows: the store's rows of a table as a plain DataTable (operations declared As DataTable).
''' WideRows: Filtered, keeping also the store table's columns the typed table lacks.
''' CountRows / RunMessage: a batch run's status, counted from the stored rows it names.
''' </summary>
Public Module PricingStore

    Public Function AllOr(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
        Dim s As String = CStr(value).Trim()
        If s = "" OrElse s = "%%" OrElse s = "%" OrElse s.Equals("ALL", StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Return value
    End Function

    Public Function PlainRows(ByVal tableName As String, ByVal ParamArray columnValues() As Object) As DataTable
        Dim result As DataTable
        SyncLock Table(tableName)
            result = Table(tableName).Clone()
        End SyncLock
        Return Filtered(result, columnValues)
    End Function

    Public Function WideRows(Of T As DataTable)(ByVal result As T, ByVal ParamArray columnValues() As Object) As T
        Dim source As DataTable = Table(result.TableName)
        SyncLock source
            For Each column As DataColumn In source.Columns
                If Not result.Columns.Contains(column.ColumnName) Then result.Columns.Add(column.ColumnName, column.DataType)
            Next
        End SyncLock
        Return Filtered(result, columnValues)
    End Function

    Public Function CountRows(ByVal tableName As String, ByVal ParamArray columnValues() As Object) As Integer
        Return PlainRows(tableName, columnValues).Rows.Count
    End Function

    ''' <summary>"WHAT: N row(s) of TABLE processed for DATE."</summary>
    Public Function RunMessage(ByVal what As String, ByVal runDate As Date, ByVal tableName As String, ByVal ParamArray columnValues() As Object) As String
        Return what & ": " & CountRows(tableName, columnValues) & " row(s) of " & tableName & " processed for " & runDate.ToString("dd-MMM-yyyy", CultureInfo.InvariantCulture) & "."
    End Function

    ''' <summary>
    ''' A revaluation or roll's status: "WHAT: N holding(s) processed for DATE.", N counting the stored
    ''' holdings (BoAAAPositionMstHst) of the fund or fund group and the stock given (Nothing: all).
    ''' </summary>
    Public Function RunHoldings(ByVal what As String, ByVal runDate As Date, ByVal fundOrGroup As Object, ByVal stock As Object) As String
        Dim funds As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim fund As Object = AllOr(fundOrGroup)
        If fund IsNot Nothing Then
            funds.Add(CStr(fund).Trim())
            For Each row As DataRow In PlainRows("aaAAAFundGrpAssignSdf", "qFundGrpCode", fund).Rows
                funds.Add(CStr(row("qFundCode")).Trim())
            Next
        End If
        Dim holdings As DataTable = PlainRows("BoAAAPositionMstHst", "qStockCode", AllOr(stock))
        Dim count As Integer = holdings.Rows.Cast(Of DataRow).Count(Function(r) fund Is Nothing OrElse (holdings.Columns.Contains("qFundCode") AndAlso funds.Contains(If(Text(r("qFundCode")), "").Trim())))
        Return what & ": " & count & " holding(s) processed for " & runDate.ToString("dd-MMM-yyyy", CultureInfo.InvariantCulture) & "."
    End Function

    ''' <summary>Saves the rows of each table sent that names its table (a batch upload or event run).</summary>
    Public Function SaveSent(ByVal ParamArray tables() As DataTable) As Integer
        Dim count As Integer = 0
        For Each sent As DataTable In If(tables, New DataTable() {})
            If sent IsNot Nothing AndAlso sent.TableName <> "" Then count += Save(sent)
        Next
        Return count
    End Function

    ''' <summary>WideRows, reading the rows of the store's table named (a view answers from its base table).</summary>
    Public Function WideFrom(Of T As DataTable)(ByVal tableName As String, ByVal result As T, ByVal ParamArray columnValues() As Object) As T
        Dim name As String = result.TableName
        result.TableName = tableName
        Try
            WideRows(result, columnValues)
        Finally
            result.TableName = name
        End Try
        Return result
    End Function

End Module
