' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotData.
Imports System.ComponentModel

Namespace DevExpress.XtraPivotGrid
    ''' <summary>
    ''' Builds the pivot that the stub control shows as one flat DataTable. It reads the data
    ''' source's records through ListBindingHelper and skips any record that fails a field's filter
    ''' values. It groups the rest by row and column field values and summarizes each data field per
    ''' cell. It returns the table together with each table row's row-field values. DevExpress
    ''' instead keeps its own hierarchical pivot and draws it itself.
    ''' </summary>
    Friend Class PivotData
        Friend Shared Function PropertiesOf(source As Object) As PropertyDescriptorCollection
            If source Is Nothing Then Return Nothing
            Return System.Windows.Forms.ListBindingHelper.GetListItemProperties(source)
        End Function

        Friend Shared Function FieldsIn(pivot As PivotGridControl, area As PivotArea) As List(Of PivotGridField)
            Return pivot.Fields.Cast(Of PivotGridField)().Where(Function(f) f.Visible AndAlso f.Area = area).OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        ''' <summary>Orders the rows' and columns' field values as the pivot shows them: by value (dates by date, numbers by number), text by its characters.</summary>
        Private Shared ReadOnly ValueOrder As IComparer(Of Object()) = Comparer(Of Object()).Create(
            Function(a, b)
                For i As Integer = 0 To Math.Min(a.Length, b.Length) - 1
                    Dim x As Object = a(i), y As Object = b(i)
                    Dim c As Integer = If(x IsNot Nothing AndAlso y IsNot Nothing AndAlso x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable AndAlso Not TypeOf x Is String,
                                          DirectCast(x, IComparable).CompareTo(y), String.CompareOrdinal(Convert.ToString(x), Convert.ToString(y)))
                    If c <> 0 Then Return c
                Next
                Return a.Length.CompareTo(b.Length)
            End Function)

        Private Shared Function Key(values As IEnumerable(Of Object)) As String
            Return String.Join(ChrW(1), values.Select(Function(v) Convert.ToString(v)))
        End Function

        ''' <summary>The result table (row field columns, then one column a column-value and data field) and its row keys.</summary>
        Friend Shared Function Compute(pivot As PivotGridControl) As Tuple(Of DataTable, List(Of Object()))
            Dim result As New DataTable()
            Dim rowKeys As New List(Of Object())
            Dim props As PropertyDescriptorCollection = PropertiesOf(pivot.DataSource)
            Dim list As IList = If(pivot.DataSource Is Nothing, Nothing, System.Windows.Forms.ListBindingHelper.GetList(pivot.DataSource))
            If props Is Nothing OrElse list Is Nothing Then Return Tuple.Create(result, rowKeys)
            Dim unbound = pivot.Fields.Cast(Of PivotGridField)().Where(Function(f) Not String.IsNullOrEmpty(f.UnboundExpression)).ToList()
            Dim source As DataTable = If(TypeOf pivot.DataSource Is DataView, DirectCast(pivot.DataSource, DataView).ToTable(), TryCast(pivot.DataSource, DataTable))
            ' Unbound expressions are evaluated here as DataColumn expressions of type Decimal,
            ' and only when the source is a DataTable or DataView. DevExpress evaluates them in
            ' its own expression language for any source. An expression that fails to parse or
            ' evaluate leaves that field with no values.
            If unbound.Count > 0 AndAlso source IsNot Nothing Then
                ' Unbound fields become computed columns of a copy: "[CashPool]+[Pool2]+0" reads as a DataColumn expression.
                source = source.Copy()
                For Each f As PivotGridField In unbound
                    Dim name As String = If(String.IsNullOrEmpty(f.FieldName), f.UnboundFieldName, f.FieldName)
                    If String.IsNullOrEmpty(name) OrElse source.Columns.Contains(name) Then Continue For
                    Try
                        source.Columns.Add(name, GetType(Decimal), f.UnboundExpression)
                    Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
                    End Try
                Next
                list = source.DefaultView
                props = PropertiesOf(source)
            End If
            Dim rowFields = FieldsIn(pivot, PivotArea.RowArea)
            Dim colFields = FieldsIn(pivot, PivotArea.ColumnArea)
            Dim dataFields = FieldsIn(pivot, PivotArea.DataArea)
            Dim getv = Function(rec As Object, f As PivotGridField) As Object
                           Dim p As PropertyDescriptor = props.Find(f.FieldName, True)
                           Return If(p Is Nothing, Nothing, p.GetValue(rec))
                       End Function
            Dim rowMap As New SortedDictionary(Of String, Object())(StringComparer.Ordinal)
            Dim colMap As New SortedDictionary(Of String, Object())(StringComparer.Ordinal)
            Dim cells As New Dictionary(Of String, List(Of Decimal))
            Dim filtered = pivot.Fields.Cast(Of PivotGridField)().Where(Function(f) f.FilterValues.Values.Count > 0).ToList()
            For Each rec As Object In list
                If filtered.Any(Function(f) Not f.FilterValues.Passes(getv(rec, f))) Then Continue For
                Dim rv As Object() = rowFields.Select(Function(f) getv(rec, f)).ToArray()
                Dim cv As Object() = colFields.Select(Function(f) getv(rec, f)).ToArray()
                Dim rk As String = Key(rv)
                Dim ck As String = Key(cv)
                If Not rowMap.ContainsKey(rk) Then rowMap(rk) = rv
                If Not colMap.ContainsKey(ck) Then colMap(ck) = cv
                For d As Integer = 0 To dataFields.Count - 1
                    Dim v As Object = getv(rec, dataFields(d))
                    Dim n As Decimal
                    If v Is Nothing OrElse IsDBNull(v) Then Continue For
                    If dataFields(d).SummaryType <> DevExpress.Data.PivotGrid.PivotSummaryType.Count AndAlso Not Decimal.TryParse(Convert.ToString(v), n) Then Continue For
                    ' Each value is filed under four keys: its row and column, its row's grand
                    ' total, its column's grand total, and the overall total. Subtotals for each
                    ' field level are never built, although DevExpress shows row and column totals
                    ' by default when an area holds several fields.
                    For Each k As String In {rk & ChrW(2) & ck, rk & ChrW(2) & ChrW(3), ChrW(3) & ChrW(2) & ck, ChrW(3) & ChrW(2) & ChrW(3)}
                        Dim cellKey As String = k & ChrW(2) & d.ToString()
                        If Not cells.ContainsKey(cellKey) Then cells(cellKey) = New List(Of Decimal)
                        cells(cellKey).Add(n)
                    Next
                Next
            Next
            For Each f As PivotGridField In rowFields
                result.Columns.Add(If(f.Caption, f.FieldName), GetType(Object))
            Next
            ' Rows and columns are ordered by value alone, and a field's SortOrder is never read.
            ' DevExpress honours a descending SortOrder.
            Dim colKeys As List(Of String) = colMap.OrderBy(Function(p) p.Value, ValueOrder).Select(Function(p) p.Key).ToList()
            Dim showColTotal As Boolean = colFields.Count > 0 AndAlso pivot.OptionsView.ShowColumnGrandTotals
            If showColTotal Then colKeys.Add(ChrW(3))
            For Each ck As String In colKeys
                For d As Integer = 0 To dataFields.Count - 1
                    Dim head As String = If(ck = ChrW(3), "Grand Total", String.Join(" | ", colMap(ck).Select(Function(v) FormatValue(v, colFields(0)))))
                    Dim caption As String = If(colFields.Count = 0, If(dataFields(d).Caption, dataFields(d).FieldName), If(dataFields.Count > 1, head & " | " & If(dataFields(d).Caption, dataFields(d).FieldName), head))
                    While result.Columns.Contains(caption)
                        caption &= " "
                    End While
                    Dim column As DataColumn = result.Columns.Add(caption, GetType(Decimal))
                    column.ExtendedProperties("Field") = dataFields(d)
                    ' The column fields' values the column stands for (none for the grand total).
                    column.ExtendedProperties("Values") = If(ck = ChrW(3), New Object(colFields.Count - 1) {}, colMap(ck))
                Next
            Next
            ' A column field with a running total: a cell sums its row's values over the columns up to it.
            Dim running As Boolean = colFields.Any(Function(f) f.RunningTotal)
            Dim addRow = Sub(rk As String, rv As Object())
                             Dim dr As DataRow = result.NewRow()
                             For i As Integer = 0 To rowFields.Count - 1
                                 dr(i) = If(rv Is Nothing, If(i = 0, "Grand Total", ""), FormatValue(rv(i), rowFields(i)))
                             Next
                             Dim c As Integer = rowFields.Count
                             Dim sums(dataFields.Count - 1) As Decimal
                             Dim seen(dataFields.Count - 1) As Boolean
                             For Each ck As String In colKeys
                                 For d As Integer = 0 To dataFields.Count - 1
                                     Dim vals As List(Of Decimal) = Nothing
                                     If cells.TryGetValue(rk & ChrW(2) & ck & ChrW(2) & d.ToString(), vals) Then
                                         Dim cell As Decimal = Summarize(vals, dataFields(d).SummaryType)
                                         If running AndAlso ck <> ChrW(3) Then
                                             sums(d) += cell
                                             seen(d) = True
                                             cell = sums(d)
                                         End If
                                         dr(c) = cell
                                     ElseIf running AndAlso ck <> ChrW(3) AndAlso seen(d) Then
                                         dr(c) = sums(d)
                                     End If
                                     c += 1
                                 Next
                             Next
                             result.Rows.Add(dr)
                             rowKeys.Add(If(rv, New Object(rowFields.Count - 1) {}))
                         End Sub
            For Each kv In rowMap.OrderBy(Function(p) p.Value, ValueOrder)
                addRow(kv.Key, kv.Value)
            Next
            If rowFields.Count > 0 AndAlso pivot.OptionsView.ShowRowGrandTotals Then addRow(ChrW(3), Nothing)
            Return Tuple.Create(result, rowKeys)
        End Function

        Private Shared Function FormatValue(v As Object, f As PivotGridField) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If f IsNot Nothing AndAlso Not String.IsNullOrEmpty(f.ValueFormat.FormatString) AndAlso TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(f.ValueFormat.FormatString, Nothing)
            Return v
        End Function

        Private Shared Function Summarize(vals As List(Of Decimal), t As DevExpress.Data.PivotGrid.PivotSummaryType) As Decimal
            Select Case t
                Case DevExpress.Data.PivotGrid.PivotSummaryType.Count : Return vals.Count
                Case DevExpress.Data.PivotGrid.PivotSummaryType.Min : Return vals.Min()
                Case DevExpress.Data.PivotGrid.PivotSummaryType.Max : Return vals.Max()
                Case DevExpress.Data.PivotGrid.PivotSummaryType.Average : Return vals.Average()
                Case Else : Return vals.Sum()
            End Select
        End Function
    End Class
End Namespace
