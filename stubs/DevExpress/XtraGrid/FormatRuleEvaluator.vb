' Stand-in for the DevExpress grid suite: evaluates the conditions of format rules against a row.
Namespace DevExpress.XtraGrid
    Friend Module FormatRuleEvaluator
        ''' Compares a cell value with a condition's values; condition is the name of the condition (Equal, Less, Between ...).
        Function Compare(condition As String, value As Object, value1 As Object, value2 As Object) As Boolean
            Dim c1 As Integer = CompareValues(value, value1)
            Select Case condition
                Case "Equal" : Return c1 = 0
                Case "NotEqual" : Return c1 <> 0
                Case "Less" : Return c1 < 0 AndAlso c1 <> Integer.MinValue
                Case "LessOrEqual" : Return c1 <= 0 AndAlso c1 <> Integer.MinValue
                Case "Greater" : Return c1 > 0 AndAlso c1 <> Integer.MaxValue
                Case "GreaterOrEqual" : Return c1 >= 0 AndAlso c1 <> Integer.MaxValue
                Case "Between", "NotBetween"
                    Dim c2 As Integer = CompareValues(value, value2)
                    Dim inside As Boolean = c1 >= 0 AndAlso c2 <= 0 AndAlso c1 <> Integer.MaxValue AndAlso c2 <> Integer.MinValue
                    Return If(condition = "Between", inside, Not inside)
            End Select
            Return False
        End Function

        ''' Integer.MinValue or MaxValue when the values can't be compared.
        Private Function CompareValues(a As Object, b As Object) As Integer
            Dim aNull As Boolean = a Is Nothing OrElse IsDBNull(a)
            Dim bNull As Boolean = b Is Nothing OrElse IsDBNull(b)
            If aNull AndAlso bNull Then Return 0
            If aNull OrElse bNull Then Return Integer.MinValue
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is Boolean Then
                Return Decimal.Compare(CDec(a), CDec(b))
            End If
            If TypeOf a Is DateTime AndAlso IsDate(b) Then Return DateTime.Compare(CDate(a), CDate(b))
            If TypeOf a Is Boolean Then
                Dim bb As Boolean
                If Boolean.TryParse(b.ToString(), bb) Then Return If(CBool(a) = bb, 0, Integer.MinValue)
            End If
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' Whether the row meets a filter-like expression ([Col] > 0, Iif(...), ...).
        Function Expression(view As DevExpress.XtraGrid.Views.Base.ColumnView, rowHandle As Integer, expr As String) As Boolean
            Dim v As Object = Evaluate(view, rowHandle, expr)
            Return TypeOf v Is Boolean AndAlso CBool(v)
        End Function

        ''' The value of an expression for a row; all rows of the table are worked out at once and kept until the data changes.
        Function Evaluate(view As DevExpress.XtraGrid.Views.Base.ColumnView, rowHandle As Integer, expr As String) As Object
            If String.IsNullOrEmpty(expr) Then Return Nothing
            ' Expression rules only work here on rows backed by a DataRow, because this returns
            ' Nothing for any other data source; DevExpress evaluates rule expressions against any
            ' bound data.
            Dim dr As DataRow = view.GetDataRow(rowHandle)
            If dr Is Nothing Then Return Nothing
            Dim cached As Tuple(Of Integer, Dictionary(Of DataRow, Object)) = Nothing
            If Not view.ExpressionCache.TryGetValue(expr, cached) OrElse cached.Item1 <> view.DataVersion Then
                cached = Tuple.Create(view.DataVersion, EvaluateTable(dr.Table, expr))
                view.ExpressionCache(expr) = cached
            End If
            Dim result As Object = Nothing
            If Not cached.Item2.TryGetValue(dr, result) Then
                view.DataVersion += 1
                Return Nothing
            End If
            Return result
        End Function

        Private Function EvaluateTable(table As DataTable, expr As String) As Dictionary(Of DataRow, Object)
            Dim map As New Dictionary(Of DataRow, Object)
            Try
                Dim t As DataTable = table.Clone()
                t.Constraints.Clear()
                For Each dc As DataColumn In t.Columns
                    dc.Expression = ""
                    dc.ReadOnly = False
                    dc.AllowDBNull = True
                Next
                Dim ec As DataColumn = t.Columns.Add("__expr", GetType(Object))
                ' The rule's expression is run as an ADO.NET DataColumn expression after only
                ' these few token swaps. A DevExpress criteria-language function that this syntax
                ' lacks makes the Catch leave the map empty, so every row gives Nothing, whereas
                ' DevExpress evaluates such functions.
                ec.Expression = expr.Replace("==", "=").Replace("!=", "<>").Replace("Iif(", "IIF(")
                Dim source As New List(Of DataRow)
                For Each r As DataRow In table.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim n As DataRow = t.NewRow()
                    For i = 0 To table.Columns.Count - 1
                        n(i) = r(i)
                    Next
                    t.Rows.Add(n)
                    source.Add(r)
                Next
                For i = 0 To source.Count - 1
                    map(source(i)) = t.Rows(i)("__expr")
                Next
            Catch ex As Exception
            End Try
            Return map
        End Function
    End Module
End Namespace
