' Stand-in for the application server's database: one in-memory DataSet loaded from Data/*.xml.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml

''' <summary>
''' The server's data: each Data/*.xml file holds rows of one or more tables (an element per row,
''' a child element per column); files naming the same table add to it. The helpers below are
''' what the service operations answer with.
''' </summary>
Public Module Store

    Private ReadOnly s_Lock As New Object
    Private s_Data As New DataSet("Store")
    Private ReadOnly s_RunNo As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>Loads every .xml file of the folder into a new store.</summary>
    Public Sub Load(ByVal dataDir As String)
        SyncLock s_Lock
            Dim data As New DataSet("Store")
            data.EnforceConstraints = False
            If Directory.Exists(dataDir) Then
                For Each file As String In Directory.GetFiles(dataDir, "*.xml").OrderBy(Function(f) f)
                    Dim part As New DataSet()
                    part.ReadXml(file)
                    data.Merge(part, False, MissingSchemaAction.Add)
                Next
            End If
            CompleteFunds(data)
            For Each table As DataTable In data.Tables
                table.AcceptChanges()
            Next
            s_Data = data
            s_RunNo.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Gives each fund row every column that a fund the wizard saves carries (RS_SDFTran's aaAAAFundSdf),
    ''' as the wizard and the fund list read them: where the sample row holds none, the wizard's value for
    ''' none (N/A for an agent or mirror fund, 1 Jan 3000 for a date), cycle 0, else empty text, 0 or false.
    ''' </summary>
    Private Sub CompleteFunds(ByVal data As DataSet)
        If Not data.Tables.Contains("aaAAAFundSdf") Then Return
        Dim funds As DataTable = data.Tables("aaAAAFundSdf")
        Dim none As New Dictionary(Of String, Object) From {{"AgentCode", "N/A"}, {"LicenseAgent", "N/A"}, {"MirrorMstFund", "N/A"}, {"FundCycle", "0"}}
        For Each column As DataColumn In New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable().Columns
            If Not none.ContainsKey(column.ColumnName) Then none(column.ColumnName) = If(column.DataType Is GetType(String), "", If(column.DataType Is GetType(Date), New Date(3000, 1, 1), If(column.DataType Is GetType(Boolean), CObj(False), 0)))
            If Not funds.Columns.Contains(column.ColumnName) Then funds.Columns.Add(column.ColumnName, GetType(String))
            For Each row As DataRow In funds.Rows
                If IsDBNull(row(column.ColumnName)) Then row(column.ColumnName) = ToType(none(column.ColumnName), funds.Columns(column.ColumnName).DataType)
            Next
        Next
    End Sub

    ''' <summary>The store's table of that name (an empty one when the store has none).</summary>
    Public Function Table(ByVal name As String) As DataTable
        SyncLock s_Lock
            If Not s_Data.Tables.Contains(name) Then s_Data.Tables.Add(name)
            Return s_Data.Tables(name)
        End SyncLock
    End Function

    ''' <summary>
    ''' Fills the result with the store's rows of its table whose columns match the pairs given
    ''' (column name, value, column name, value ...); a value of Nothing matches any row.
    ''' </summary>
    Public Function Rows(Of T As DataTable)(ByVal result As T, ByVal ParamArray columnValues() As Object) As T
        Return RowsWhere(result, Function(row) Matches(row, columnValues))
    End Function

    ''' <summary>Rows, in the order of the sort expression ("Event_Time DESC").</summary>
    Public Function RowsSorted(Of T As DataTable)(ByVal result As T, ByVal sort As String, ByVal ParamArray columnValues() As Object) As T
        Return RowsWhere(result, Function(row) Matches(row, columnValues), sort)
    End Function

    ''' <summary>Fills the result with the store's rows of its table that the condition accepts.</summary>
    Public Function RowsWhere(Of T As DataTable)(ByVal result As T, ByVal condition As Func(Of DataRow, Boolean), Optional ByVal sort As String = "") As T
        SyncLock s_Lock
            Dim source As DataTable = Table(result.TableName)
            Dim ordered As IEnumerable(Of DataRow) = source.Rows.Cast(Of DataRow)
            If sort <> "" Then
                Try
                    ordered = source.Select("", sort)
                Catch ex As Exception
                End Try
            End If
            result.BeginLoadData()
            For Each row As DataRow In ordered
                If row.RowState = DataRowState.Deleted OrElse Not condition(row) Then Continue For
                Dim target As DataRow = result.NewRow()
                For Each column As DataColumn In result.Columns
                    If source.Columns.Contains(column.ColumnName) Then
                        target(column) = ToType(row(column.ColumnName), column.DataType)
                    End If
                Next
                result.Rows.Add(target)
            Next
            result.EndLoadData()
            result.AcceptChanges()
            Return result
        End SyncLock
    End Function

    ''' <summary>True when the row's date column lies from fromDate up to toDate (inclusive, whole days).</summary>
    Public Function InRange(ByVal row As DataRow, ByVal column As String, ByVal fromDate As Date, ByVal toDate As Date) As Boolean
        If Not row.Table.Columns.Contains(column) OrElse IsDBNull(row(column)) Then Return False
        Dim value As Date = CDate(ToType(row(column), GetType(Date)))
        Return value >= fromDate.Date AndAlso value < toDate.Date.AddDays(1)
    End Function

    ''' <summary>True when every (column, value) pair given matches the row.</summary>
    Public Function Matches(ByVal row As DataRow, ByVal columnValues() As Object) As Boolean
        For i As Integer = 0 To columnValues.Length - 2 Step 2
            Dim column As String = CStr(columnValues(i))
            Dim value As Object = columnValues(i + 1)
            If value Is Nothing Then Continue For
            If Not row.Table.Columns.Contains(column) OrElse Not Same(row(column), value) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Applies the rows sent by their RowState: added rows are inserted (an identity column is
    ''' numbered), modified rows update and deleted rows remove the store's row of the same key.
    ''' The table sent comes back accepted, holding the values stored; the count is of rows applied.
    ''' </summary>
    Public Function Save(ByVal changes As DataTable) As Integer
        If changes Is Nothing Then Return 0
        Dim count As Integer = 0
        SyncLock s_Lock
            Dim store As DataTable = Table(changes.TableName)
            For Each column As DataColumn In changes.Columns
                If Not store.Columns.Contains(column.ColumnName) Then
                    store.Columns.Add(column.ColumnName, If(store.Rows.Count = 0, column.DataType, GetType(String)))
                End If
            Next
            For Each row As DataRow In changes.Rows.Cast(Of DataRow).ToArray()
                Select Case row.RowState
                    Case DataRowState.Added
                        For Each column As DataColumn In changes.Columns
                            If column.AutoIncrement Then row(column) = NextIdentity(store, column.ColumnName)
                        Next
                        Dim target As DataRow = store.NewRow()
                        CopyValues(row, target, DataRowVersion.Current)
                        store.Rows.Add(target)
                        count += 1
                    Case DataRowState.Modified
                        Dim target As DataRow = FindStored(store, row)
                        If target IsNot Nothing Then
                            CopyValues(row, target, DataRowVersion.Current)
                            count += 1
                        End If
                    Case DataRowState.Deleted
                        Dim target As DataRow = FindStored(store, row)
                        If target IsNot Nothing Then
                            store.Rows.Remove(target)
                            count += 1
                        End If
                End Select
            Next
            store.AcceptChanges()
            changes.AcceptChanges()
        End SyncLock
        Return count
    End Function

    ''' <summary>Saves every table of the dataset sent.</summary>
    Public Function SaveAll(ByVal changes As DataSet) As Integer
        Dim count As Integer = 0
        If changes Is Nothing Then Return 0
        For Each table As DataTable In changes.Tables
            count += Save(table)
        Next
        Return count
    End Function

    ''' <summary>Adds a row to the store's table holding the (column, value) pairs given.</summary>
    Public Sub Insert(ByVal tableName As String, ByVal ParamArray columnValues() As Object)
        SyncLock s_Lock
            Dim store As DataTable = Table(tableName)
            Dim row As DataRow = store.NewRow()
            For i As Integer = 0 To columnValues.Length - 2 Step 2
                Dim column As String = CStr(columnValues(i))
                If Not store.Columns.Contains(column) Then store.Columns.Add(column, GetType(String))
                row(column) = ToType(columnValues(i + 1), store.Columns(column).DataType)
            Next
            store.Rows.Add(row)
            store.AcceptChanges()
        End SyncLock
    End Sub

    ''' <summary>Removes the store's rows of the table that match the pairs given.</summary>
    Public Function Delete(ByVal tableName As String, ByVal ParamArray columnValues() As Object) As Integer
        SyncLock s_Lock
            Dim store As DataTable = Table(tableName)
            Dim found As DataRow() = store.Rows.Cast(Of DataRow).Where(Function(r) Matches(r, columnValues)).ToArray()
            For Each row As DataRow In found
                store.Rows.Remove(row)
            Next
            Return found.Length
        End SyncLock
    End Function

    ''' <summary>
    ''' The field of the first row of the table whose key column holds the value, as text ("" when
    ''' none); a condition of the form "AND column = 'value' ..." narrows the rows where it can be read.
    ''' </summary>
    Public Function Desc(ByVal field As String, ByVal tableName As String, ByVal keyColumn As String, ByVal keyValue As Object, Optional ByVal condition As String = "") As String
        Return If(Find(field, tableName, keyColumn, keyValue, condition), "")
    End Function

    ''' <summary>As Desc, with Nothing when no row has the value.</summary>
    Public Function Find(ByVal field As String, ByVal tableName As String, ByVal keyColumn As String, ByVal keyValue As Object, Optional ByVal condition As String = "") As String
        SyncLock s_Lock
            Dim store As DataTable = Table(tableName)
            If Not store.Columns.Contains(field) OrElse Not store.Columns.Contains(keyColumn) Then Return Nothing
            Dim candidates As IEnumerable(Of DataRow) = store.Rows.Cast(Of DataRow)
            Dim filter As String = If(condition, "").Trim()
            If filter.StartsWith("AND ", StringComparison.OrdinalIgnoreCase) Then filter = filter.Substring(4)
            If filter <> "" Then
                Try
                    candidates = store.Select(filter)
                Catch ex As Exception
                End Try
            End If
            For Each row As DataRow In candidates
                If Same(row(keyColumn), keyValue) Then Return If(Text(row(field)), "")
            Next
            Return Nothing
        End SyncLock
    End Function

    ''' <summary>
    ''' A look-up list: the fields ("A|B|..."; "*" for every field) of the store table's rows that
    ''' meet the criteria (a condition the store can't read is left out) and whose key field (the
    ''' first field unless named) starts with the key, sorted by orderBy (a column, then ASC or DESC)
    ''' or the key field. A field may be written "Name=Expression", where the expression is a column,
    ''' a quoted text or a number (an expression the store can't work out is left out), and columns
    ''' may carry the one-letter alias of their table ("A.qFundCode"). The table may be a join ("T1 A Inner Join T2 C On
    ''' A.x=C.y ..."): the rows of the first table get the columns of the row each joined store table
    ''' matches on its equalities (an inner join drops a row with none; a joined function is left out),
    ''' a column the first table also holds read through its alias ("C.CPName").
    ''' A date in quotes in the criteria is compared as the store keeps dates.
    ''' </summary>
    Public Function LookUp(Of T As DataTable)(ByVal result As T, ByVal fieldList As String, ByVal tableName As String, ByVal key As String, ByVal criteria As String, ByVal keyField As String, ByVal orderBy As String) As T
        SyncLock s_Lock
            Dim source As DataTable = LookUpSource(tableName)
            ' Each field: its name, the column it reads (Nothing for a constant) and the constant.
            Dim fields As New List(Of Tuple(Of String, String, Object))
            For Each entry As String In If(fieldList, "").Split("|"c)
                Dim name As String = entry.Trim()
                Dim expression As String = name
                Dim equals As Integer = name.IndexOf("="c)
                If equals > 0 Then
                    expression = name.Substring(equals + 1).Trim()
                    name = name.Substring(0, equals).Trim()
                End If
                name = Unaliased(name).Trim("["c, "]"c)
                If Not source.Columns.Contains(expression) Then expression = Unaliased(expression)
                Dim number As Decimal
                If name = "" Then Continue For
                If source.Columns.Contains(expression) Then
                    fields.Add(Tuple.Create(name, expression, CObj(Nothing)))
                ElseIf equals > 0 AndAlso expression.Length >= 2 AndAlso expression.StartsWith("'") AndAlso expression.EndsWith("'") Then
                    fields.Add(Tuple.Create(name, CStr(Nothing), CObj(expression.Substring(1, expression.Length - 2).Replace("''", "'"))))
                ElseIf equals > 0 AndAlso Decimal.TryParse(expression, NumberStyles.Number, CultureInfo.InvariantCulture, number) Then
                    fields.Add(Tuple.Create(name, CStr(Nothing), If(number = Decimal.Truncate(number) AndAlso Math.Abs(number) <= Integer.MaxValue, CObj(CInt(number)), CObj(number))))
                End If
            Next
            If If(fieldList, "").Trim() = "*" Then fields = source.Columns.Cast(Of DataColumn).Select(Function(c) Tuple.Create(c.ColumnName, c.ColumnName, CObj(Nothing))).ToList()
            If String.IsNullOrEmpty(keyField) Then keyField = fields.Where(Function(f) f.Item2 IsNot Nothing).Select(Function(f) f.Item2).FirstOrDefault()
            For Each field In fields
                If Not result.Columns.Contains(field.Item1) Then result.Columns.Add(field.Item1, If(field.Item2 IsNot Nothing, source.Columns(field.Item2).DataType, field.Item3.GetType()))
            Next
            ' A key field may name several columns ("qAgentCode|AgentName"): the key is looked for in each.
            Dim keyFields As String() = If(keyField, "").Split("|"c).Select(Function(f) Unaliased(f.Trim())).Where(Function(f) source.Columns.Contains(f)).ToArray()
            ' The order is a column, optionally followed by ASC or DESC ("Event_Time DESC").
            Dim order As Match = Regex.Match(Unaliased(If(orderBy, "").Trim()), "^\[?(\w+)\]?(\s+(ASC|DESC))?$", RegexOptions.IgnoreCase)
            Dim sort As String = If(keyFields.Length > 0, keyFields(0), "")
            If order.Success AndAlso source.Columns.Contains(order.Groups(1).Value) Then sort = "[" & order.Groups(1).Value & "]" & order.Groups(2).Value
            Dim found As DataRow()
            Try
                found = source.Select(StoreCondition(criteria, source), sort)
            Catch ex As Exception
                found = source.Select()
            End Try
            For Each row As DataRow In found
                If Not String.IsNullOrEmpty(key) AndAlso keyFields.Length > 0 AndAlso Not keyFields.Any(Function(f) If(Text(row(f)), "").StartsWith(key.Trim().TrimEnd("%"c), StringComparison.OrdinalIgnoreCase)) Then Continue For
                Dim target As DataRow = result.NewRow()
                For Each column As DataColumn In result.Columns
                    Dim field = fields.FirstOrDefault(Function(f) f.Item1 = column.ColumnName)
                    If field IsNot Nothing Then
                        target(column) = ToType(If(field.Item2 IsNot Nothing, row(field.Item2), field.Item3), column.DataType)
                    ElseIf source.Columns.Contains(column.ColumnName) Then
                        target(column) = ToType(row(column.ColumnName), column.DataType)
                    End If
                Next
                result.Rows.Add(target)
            Next
            result.AcceptChanges()
            Return result
        End SyncLock
    End Function

    ''' <summary>A column name without the one-letter alias of its table ("A.qFundCode" gives qFundCode).</summary>
    Private Function Unaliased(ByVal name As String) As String
        Return Regex.Replace(name, "^[A-Za-z]\.(?=[A-Za-z_\[])", "")
    End Function

    ''' <summary>
    ''' The criteria as the store's Select reads them: without the tables' one-letter aliases (but a
    ''' column a join added under its alias, B.qFundCode, is read as such), and
    ''' with each date in quotes written as the store keeps dates (2026-12-14T00:00:00).
    ''' </summary>
    Private Function StoreCondition(ByVal criteria As String, ByVal source As DataTable) As String
        Dim condition As String = Regex.Replace(If(criteria, ""), "(?<![\w'])[A-Za-z]\.([A-Za-z_]\w*)", Function(m) If(source.Columns.Contains(m.Value), "[" & m.Value & "]", m.Groups(1).Value))
        condition = Regex.Replace(condition, "'([^']*)'", Function(m)
                                                              Dim value As Date
                                                              If Regex.IsMatch(m.Groups(1).Value, "^\s*\d{1,4}[-/ ]([A-Za-z]{3,9}|\d{1,2})[-/ ]\d{1,4}(\s.*)?$") AndAlso Date.TryParse(m.Groups(1).Value, value) Then Return "'" & Text(value) & "'"
                                                              Return m.Value
                                                          End Function)
        Return condition.Trim()
    End Function

    ''' <summary>
    ''' The table a look-up reads: the store table of that name, or for a join ("T1 A Inner Join T2 C
    ''' On A.x = C.y ...") a copy of the first table's rows with the columns of the rows they join.
    ''' </summary>
    Private Function LookUpSource(ByVal tableName As String) As DataTable
        Dim name As String = If(tableName, "").Trim()
        Dim joinWord As String = "\s(?:inner\s+|left\s+(?:outer\s+)?)?join\s"
        Dim parts As String() = Regex.Split(name, joinWord, RegexOptions.IgnoreCase)
        Dim kinds As MatchCollection = Regex.Matches(name, joinWord, RegexOptions.IgnoreCase)
        ' A table function (the company's or the user's fund list), which the SQL engine maps, and a derived
        ' table joining selects with UNION (the reading below takes its first select alone) are run in the SQL engine.
        If Regex.IsMatch(name, "^(dbo\.)?\w+\('(?:[^']|'')*'\)$") OrElse Regex.IsMatch(name, "^\(\s*select\s.*\sunion\s.*\)\s*(?:as\s+)?\w+$", RegexOptions.IgnoreCase Or RegexOptions.Singleline) Then
            Dim rows As DataSet = SqlEngine.Run("SELECT * FROM " & name)
            Return If(rows.Tables.Count > 0, rows.Tables(0), New DataTable())
        End If
        ' A derived table, (SELECT [DISTINCT] columns FROM tables [WHERE condition]) AS name, reads its
        ' tables (joined; word aliases read as letters), keeps the rows the condition holds for (ignored
        ' where it cannot be read) and with DISTINCT each set of its columns once.
        Dim query As Match = Regex.Match(name, "^\(\s*select\s+(distinct\s+)?(.+?)\s+from\s+([^()]+?)(?:\s+where\s+(.+))?\)\s*(?:as\s+)?\w+$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If query.Success Then
            Dim inner As String = query.Groups(2).Value & " from " & query.Groups(3).Value & " where " & query.Groups(4).Value
            Dim letter As Integer = 0
            For Each aliasName As Match In Regex.Matches(query.Groups(3).Value, "\sas\s+([A-Za-z]\w+)\b", RegexOptions.IgnoreCase)
                Dim code As String = "PQRSTUVWXYZ"(letter)
                inner = Regex.Replace(inner, "\sas\s+" & aliasName.Groups(1).Value & "\b", " " & code, RegexOptions.IgnoreCase)
                inner = Regex.Replace(inner, "\b" & aliasName.Groups(1).Value & "\.", code & ".", RegexOptions.IgnoreCase)
                letter += 1
            Next
            Dim selectParts As Match = Regex.Match(inner, "^(.*) from (.*) where (.*)$", RegexOptions.Singleline)
            Dim rows As DataTable = LookUpSource(Regex.Replace(selectParts.Groups(2).Value.Trim(), "^dbo\.", "", RegexOptions.IgnoreCase))
            Dim view As New DataView(rows)
            Try
                view.RowFilter = StoreCondition(selectParts.Groups(3).Value, rows)
            Catch ex As Exception
            End Try
            Dim columns As String() = selectParts.Groups(1).Value.Split(","c).Select(Function(c) Unaliased(c.Trim())).Where(Function(c) rows.Columns.Contains(c)).ToArray()
            If query.Groups(1).Success AndAlso columns.Length > 0 Then Return view.ToTable(True, columns)
            Return view.ToTable()
        End If
        If name.Equals("v_MasterSecurity", StringComparison.OrdinalIgnoreCase) Then Return MasterSecurity()
        If kinds.Count = 0 AndAlso Not Regex.IsMatch(name, "^\S+\s+[A-Za-z]$") Then Return Table(name)

        Dim tables As List(Of String) = parts.ToList()
        Dim first As String = tables(0).Trim().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)(0)
        Dim joined As DataTable = Table(first).Copy()
        For i As Integer = 1 To tables.Count - 1
            Dim part As Match = Regex.Match(tables(i).Trim(), "^(\S+)\s+([A-Za-z])\s+on\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not part.Success OrElse part.Groups(1).Value.Contains("(") Then Continue For
            Dim other As DataTable = Table(Regex.Replace(part.Groups(1).Value, "^dbo\.", "", RegexOptions.IgnoreCase))
            Dim joinAlias As String = part.Groups(2).Value
            ' Each equality of the join pairs a column of the rows so far with one of the joined table.
            Dim pairs As New List(Of String())
            For Each equality As Match In Regex.Matches(part.Groups(3).Value, "([A-Za-z])\.(\w+)\s*=\s*([A-Za-z])\.(\w+)")
                If equality.Groups(3).Value.Equals(joinAlias, StringComparison.OrdinalIgnoreCase) Then
                    pairs.Add({equality.Groups(2).Value, equality.Groups(4).Value})
                ElseIf equality.Groups(1).Value.Equals(joinAlias, StringComparison.OrdinalIgnoreCase) Then
                    pairs.Add({equality.Groups(4).Value, equality.Groups(2).Value})
                End If
            Next
            If pairs.Count = 0 OrElse pairs.Any(Function(p) Not joined.Columns.Contains(p(0)) OrElse Not other.Columns.Contains(p(1))) Then Continue For
            Dim inner As Boolean = Not kinds(i - 1).Value.Trim().StartsWith("left", StringComparison.OrdinalIgnoreCase)
            ' A column the rows so far already hold is added under the joined table's alias ("B.CPName").
            Dim added As New List(Of Tuple(Of DataColumn, String))
            For Each column As DataColumn In other.Columns
                Dim target As String = If(joined.Columns.Contains(column.ColumnName), joinAlias & "." & column.ColumnName, column.ColumnName)
                If Not joined.Columns.Contains(target) Then added.Add(Tuple.Create(joined.Columns.Add(target, column.DataType), column.ColumnName))
            Next
            For Each row As DataRow In joined.Rows.Cast(Of DataRow).ToArray()
                Dim match As DataRow = other.Rows.Cast(Of DataRow).FirstOrDefault(Function(o) o.RowState <> DataRowState.Deleted AndAlso pairs.All(Function(p) Not IsDBNull(row(p(0))) AndAlso Same(o(p(1)), Text(row(p(0))))))
                If match Is Nothing Then
                    If inner Then joined.Rows.Remove(row)
                Else
                    For Each column In added
                        row(column.Item1) = match(column.Item2)
                    Next
                End If
            Next
        Next
        Return joined
    End Function

    ''' <summary>
    ''' The view v_MasterSecurity (the sale and close look-ups read it): each row of the positions'
    ''' history with its security's name, currency and exchange, and for a derivative its type,
    ''' exchange, basis and frequency (aaDerSecurityPdf) under the view's names.
    ''' </summary>
    Private Function MasterSecurity() As DataTable
        Dim view As DataTable = LookUpSource("BoAAAPositionMstHst M Left Join aaAAASecuritySdf S On M.qStockCode = S.qStockCode")
        Dim derivative As New Dictionary(Of String, String) From {{"DEV_qDerType", "qDerType"}, {"Dev_Exchange", "Exchange"}, {"Dev_Basis", "Basis"}, {"Dev_iFrequency", "iFrecuency"}}
        For Each name As String In derivative.Keys
            If Not view.Columns.Contains(name) Then view.Columns.Add(name)
        Next
        Dim securities As DataTable = Table("aaDerSecurityPdf")
        For Each row As DataRow In view.Rows
            ' a position stored without a currency shows its security's
            If view.Columns.Contains("StockCurrency") AndAlso String.IsNullOrEmpty(Text(row("StockCurrency"))) Then row("StockCurrency") = ToType(Find("StockCurrency", "aaAAASecuritySdf", "qStockCode", row("qStockCode")), view.Columns("StockCurrency").DataType)
            Dim security As DataRow = securities.Select().FirstOrDefault(Function(d) Same(d("qStockCode"), Text(row("qStockCode"))))
            If security Is Nothing Then Continue For
            For Each pair In derivative.Where(Function(p) securities.Columns.Contains(p.Value))
                row(pair.Key) = security(pair.Value)
            Next
        Next
        Return view
    End Function

    ''' <summary>The S_Value of the company setting (_Setting row) of that name, "" when none.</summary>
    Public Function Setting(ByVal name As String) As String
        Return If(Find("S_Value", "_Setting", "S_Name", name), "")
    End Function

    ''' <summary>The next running number of the prefix: the prefix and eight digits, skipping a number
    ''' that a stored row already holds (the sample data's).</summary>
    Public Function NextNo(ByVal prefix As String) As String
        SyncLock s_Lock
            Dim n As Integer = 0
            s_RunNo.TryGetValue(prefix, n)
            Dim no As String
            Do
                n += 1
                no = prefix & n.ToString("00000000")
            Loop While s_Data.Tables.Cast(Of DataTable).Any(Function(t) t.Columns.Cast(Of DataColumn).Any(Function(c) c.DataType Is GetType(String) AndAlso t.Rows.Cast(Of DataRow).Any(Function(r) r.RowState <> DataRowState.Deleted AndAlso String.Equals(TryCast(r(c), String), no))))
            s_RunNo(prefix) = n
            Return no
        End SyncLock
    End Function

    ''' <summary>The value as the store keeps it in a text column (dates and numbers in invariant form).</summary>
    Public Function Text(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
        If TypeOf value Is Date Then Return XmlConvert.ToString(CDate(value), XmlDateTimeSerializationMode.Unspecified)
        If TypeOf value Is Boolean Then Return If(CBool(value), "true", "false")
        If TypeOf value Is Byte() Then Return Convert.ToBase64String(CType(value, Byte()))
        If TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
        Return value.ToString()
    End Function

    ''' <summary>The stored value converted to the column type asked for (DBNull for no value).</summary>
    Public Function ToType(ByVal value As Object, ByVal type As Type) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
        If type.IsInstanceOfType(value) Then Return value
        If type Is GetType(String) Then Return Text(value)
        Dim s As String = Text(value).Trim()
        If s = "" Then Return DBNull.Value
        If type Is GetType(Date) Then Return Date.Parse(s, CultureInfo.InvariantCulture)
        If type Is GetType(Boolean) Then Return s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("Y", StringComparison.OrdinalIgnoreCase)
        If type Is GetType(Guid) Then Return New Guid(s)
        If type Is GetType(Byte()) Then Return Convert.FromBase64String(s)
        If type Is GetType(TimeSpan) Then Return TimeSpan.Parse(s, CultureInfo.InvariantCulture)
        Return Convert.ChangeType(s, type, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>True when the stored value equals the value given (text compared without case).</summary>
    Public Function Same(ByVal stored As Object, ByVal value As Object) As Boolean
        If value Is Nothing OrElse IsDBNull(value) Then Return stored Is Nothing OrElse IsDBNull(stored)
        If stored Is Nothing OrElse IsDBNull(stored) Then Return False
        Try
            If TypeOf value Is String Then Return String.Equals(Text(stored).Trim(), CStr(value).Trim(), StringComparison.OrdinalIgnoreCase)
            If TypeOf value Is Byte() Then Return CType(ToType(stored, GetType(Byte())), Byte()).SequenceEqual(CType(value, Byte()))
            Return Object.Equals(ToType(stored, value.GetType()), value)
        Catch ex As FormatException
            Return False
        End Try
    End Function

    ''' <summary>A process sequence table: each stored script of the process type takes the Sequence of its row
    ''' sent, every other script of the type leaves the sequence (Sequence 0).</summary>
    Public Sub SaveSequence(ByVal store As DataTable, ByVal sent As DataTable, ByVal processTypeID As String)
        SyncLock store
            For Each row As DataRow In store.Rows
                If row.RowState = DataRowState.Deleted OrElse Not Same(row("RootScript"), processTypeID) Then Continue For
                Dim match As DataRow = sent.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r.RowState <> DataRowState.Deleted AndAlso Same(r("qScriptID"), row("qScriptID")))
                row("Sequence") = If(match Is Nothing, 0, match("Sequence"))
            Next
        End SyncLock
    End Sub

    ''' <summary>A process sequence row's Sequence, 0 where none is stored.</summary>
    Public Function SequenceOf(ByVal row As DataRow) As Integer
        If IsDBNull(row("Sequence")) OrElse Convert.ToString(row("Sequence")) = "" Then Return 0
        Return Convert.ToInt32(row("Sequence"))
    End Function

    Private Sub CopyValues(ByVal source As DataRow, ByVal target As DataRow, ByVal version As DataRowVersion)
        For Each column As DataColumn In source.Table.Columns
            target(column.ColumnName) = ToType(source(column, version), target.Table.Columns(column.ColumnName).DataType)
        Next
    End Sub

    Private Function FindStored(ByVal store As DataTable, ByVal row As DataRow) As DataRow
        Dim keys As DataColumn() = row.Table.PrimaryKey
        If keys.Length = 0 Then
            keys = row.Table.Columns.Cast(Of DataColumn).Where(Function(c) Not IsDBNull(row(c, DataRowVersion.Original))).ToArray()
        End If
        For Each stored As DataRow In store.Rows
            If keys.All(Function(c) Same(stored(c.ColumnName), row(c, DataRowVersion.Original))) Then Return stored
        Next
        Return Nothing
    End Function

    Private Function NextIdentity(ByVal store As DataTable, ByVal column As String) As Long
        Dim max As Long = 0
        For Each row As DataRow In store.Rows
            If Not IsDBNull(row(column)) Then max = Math.Max(max, Convert.ToInt64(row(column), CultureInfo.InvariantCulture))
        Next
        Return max + 1
    End Function

End Module
