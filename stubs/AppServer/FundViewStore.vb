' Stand-in for the application server's fund views (Order Fund View): what they read of the fund groups and the security masters.

''' <summary>
''' What the equity, bond, cash and derivative fund views answer with. GroupFunds: the funds assigned
''' to a fund group; OfFunds: whether a row is of one of them; GroupRows: the stored rows of a view
''' that are of the group's funds. SecurityField: a security's field as the security master holds it,
''' else as its product's master does.
''' </summary>
Public Module FundViewStore

    ''' <summary>The funds assigned to the fund group (aaAAAFundGrpAssignSdf).</summary>
    Public Function GroupFunds(ByVal fundGrpCode As String) As HashSet(Of String)
        Return New HashSet(Of String)(PlainRows("aaAAAFundGrpAssignSdf", "qFundGrpCode", If(fundGrpCode, "")).Rows.Cast(Of DataRow).Select(Function(g) If(Text(g("qFundCode")), "").Trim()), StringComparer.OrdinalIgnoreCase)
    End Function

    ''' <summary>True when the row is of one of the funds (its qFundCode), and not cancelled (Uploaded C).</summary>
    Public Function OfFunds(ByVal row As DataRow, ByVal funds As HashSet(Of String)) As Boolean
        Return row.Table.Columns.Contains("qFundCode") AndAlso funds.Contains(If(Text(row("qFundCode")), "").Trim()) AndAlso
            Not (row.Table.Columns.Contains("Uploaded") AndAlso Same(row("Uploaded"), "C"))
    End Function

    ''' <summary>The store's rows of the result's table that are of the fund group's funds (OfFunds) and match the (column, value) pairs.</summary>
    Public Function GroupRows(Of T As DataTable)(ByVal result As T, ByVal fundGrpCode As String, ByVal ParamArray columnValues() As Object) As T
        Dim funds As HashSet(Of String) = GroupFunds(fundGrpCode)
        Return RowsWhere(result, Function(row) OfFunds(row, funds) AndAlso Matches(row, columnValues))
    End Function

    ''' <summary>
    ''' The security's field as the security master (aaAAASecuritySdf) holds it, else as its product's
    ''' master (the table named, keyed by the column named: aaBndSecurityPdf by qStockCode ...) holds it;
    ''' "" where neither does.
    ''' </summary>
    Public Function SecurityField(ByVal stockCode As String, ByVal column As String, ByVal productTable As String, ByVal productKey As String) As String
        Dim value As String = Desc(column, "aaAAASecuritySdf", "qStockCode", stockCode)
        If value.Trim() = "" Then value = Desc(column, productTable, productKey, stockCode)
        Return value
    End Function

End Module
