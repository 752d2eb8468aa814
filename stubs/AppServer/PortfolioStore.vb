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

    ''' <summary>The sum of the column over the store's rows of the table named that match the (column, value) pairs.</summary>
    Public Function SumOf(ByVal tableName As String, ByVal column As String, ByVal ParamArray columnValues() As Object) As Decimal
        Dim rows As DataTable = Listing(tableName, columnValues)
        If Not rows.Columns.Contains(column) Then Return 0
        Return rows.Rows.Cast(Of DataRow).Where(Function(r) IsNumeric(r(column))).Sum(Function(r) CDec(r(column)))
    End Function

End Module
