' Stand-in for the application server's database engine: the SQL text that the screens send runs in an
' in-memory SQLite database (Microsoft.Data.Sqlite on the system's libsqlite3) holding copies of the store's tables.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' Runs the SQL text of RunQuery, GetDynamicData, RunAction and the paging procedure: the store tables
''' that the text names are copied into an in-memory SQLite database, the T-SQL forms the screens use are
''' mapped (TOP n, ISNULL, CONVERT and CAST, DATEDIFF, DATEADD, DATEPART, LEN, CHARINDEX, LEFT, RIGHT, +
''' joining text, dbo., WITH (NOLOCK), N'...', INFORMATION_SCHEMA.COLUMNS, fn_GetListArray) by registered functions and
''' small rewrites, and a change the text makes to a table goes back into the store. Dates are kept as
''' yyyy-MM-dd HH:mm:ss and a date column compares as a date with any date literal; text compares
''' without case and trailing spaces, as the server's collation does.
''' </summary>
Public Module SqlEngine

    Private Const DateForm As String = "yyyy-MM-dd HH:mm:ss"
    Private ReadOnly s_DateText As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}(\.\d{1,7})?$")
    Private ReadOnly s_TokenForm As New Regex("N?'(?:[^']|'')*'|\[[^\]]*\]|""[^""]*""|--[^\n]*|/\*.*?\*/|[A-Za-z_@#][\w@#$]*|\d+(?:\.\d+)?(?:[eE][-+]?\d+)?|\s+|<>|!=|<=|>=|\|\||.", RegexOptions.Singleline)
    Private ReadOnly s_Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "ON", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "GROUP", "ORDER", "BY", "UNION", "ALL",
        "SET", "VALUES", "AS", "WITH", "HAVING", "LIMIT", "AND", "OR", "NOT", "IN", "EXISTS", "INTO", "EXCEPT", "INTERSECT", "CASE", "WHEN",
        "THEN", "ELSE", "END", "IS", "NULL", "LIKE", "BETWEEN", "DISTINCT", "TOP", "UPDATE", "DELETE", "INSERT", "USING", "NATURAL"}
    Private ReadOnly s_TextFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "ltrim", "rtrim", "trim", "upper", "lower", "substring", "substr", "replace", "tsql_left", "tsql_right", "concat", "space", "replicate", "reverse"}
    Private ReadOnly s_Typed As New Dictionary(Of String, Dictionary(Of String, Type))(StringComparer.OrdinalIgnoreCase)
    Private s_TypedTables As ILookup(Of String, Type)

    ''' <summary>
    ''' The rows each statement of the text selects, as tables Table, Table1 ... (as a data adapter names
    ''' them); what the text changes goes back into the store. Text the engine can't run gives no table.
    ''' The suffix (a LIMIT) is put after the mapped text.
    ''' </summary>
    Public Function Run(ByVal sql As String, Optional ByVal suffix As String = "") As DataSet
        Dim result As New DataSet("NewDataSet")
        If String.IsNullOrWhiteSpace(sql) Then Return result
        Try
            Store.Locked(Function() RunLocked(sql, suffix, result))
        Catch ex As Exception
            ' A statement that fails is only written to the error output and answered with an
            ' empty DataSet, while T-SQL on a server raises the error to the caller; callers of
            ' Run, GetDynamicData and Page therefore see no tables rather than an exception, and a
            ' statement with a mistake reads as one that found nothing.
            Console.Error.WriteLine("SQL not run (" & ex.Message & "): " & sql)
            result.Tables.Clear()
        End Try
        Return result
    End Function

    ''' <summary>The fields of the table's rows that meet the condition (" WHERE ..."), page N (from 1) of 3000 rows: sp_QueryResultSetPaging.</summary>
    Public Function Page(ByVal tableName As String, ByVal fields As String, ByVal condition As String, ByVal pageNo As Integer) As DataSet
        Return Run("SELECT " & fields & " FROM " & tableName & " " & condition, " LIMIT 3000 OFFSET " & (Math.Max(pageNo, 1) - 1) * 3000)
    End Function

    ''' <summary>The columns of a store table, one row each (TABLE_NAME, COLUMN_NAME, TYPE_NAME, LENGTH, COLUMN_DEF), as sp_columns lists them.</summary>
    Public Function Columns(ByVal tableName As String) As DataTable
        Dim result As New DataTable("sp_columns")
        For Each name As String In {"TABLE_NAME", "COLUMN_NAME", "TYPE_NAME"}
            result.Columns.Add(name, GetType(String))
        Next
        result.Columns.Add("LENGTH", GetType(Integer))
        result.Columns.Add("COLUMN_DEF", GetType(String))
        Store.Locked(Function()
                         If Not Store.TableNames().Contains(tableName, StringComparer.OrdinalIgnoreCase) Then Return False
                         Dim stored As DataTable = Store.Table(tableName)
                         For Each kind In Kinds(stored)
                             Dim longest As Integer = stored.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) If(Store.Text(r(kind.Key)), "").Length).DefaultIfEmpty(0).Max()
                             ' sp_columns on a server reports each column's declared length and
                             ' its default definition; here a text column's LENGTH is the longest
                             ' stored value with a floor of 50 (stored values of 12 and 80
                             ' characters give 50 and 80), other kinds get a fixed size per kind,
                             ' and COLUMN_DEF is always null.
                             result.Rows.Add(stored.TableName, kind.Key, ServerType(kind.Value), If(kind.Value = "VARTEXT", Math.Max(50, longest), ServerLength(kind.Value)), DBNull.Value)
                         Next
                         Return True
                     End Function)
        Return result
    End Function

    Private Function RunLocked(ByVal sql As String, ByVal suffix As String, ByVal result As DataSet) As Boolean
        Dim tokens As List(Of String) = Tokenize(sql)
        Plain(tokens)
        Dim stored As New HashSet(Of String)(Store.TableNames(), StringComparer.OrdinalIgnoreCase)
        Dim named As New List(Of String)
        For i As Integer = 0 To tokens.Count - 1
            Dim name As String = TokenName(tokens(i))
            If name Is Nothing OrElse named.Contains(name, StringComparer.OrdinalIgnoreCase) Then Continue For
            If stored.Contains(name) Then
                named.Add(Store.Table(name).TableName)
            ElseIf {"FROM", "JOIN", "INTO", "UPDATE"}.Contains(PrevWord(tokens, i), StringComparer.OrdinalIgnoreCase) AndAlso Not s_Keywords.Contains(name) Then
                named.Add(name)
            End If
        Next
        ' A table the store does not hold is made from its typed table, or from the columns an INSERT names.
        Dim kinds As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        For Each name As String In named
            If stored.Contains(name) Then
                kinds(name) = SqlEngine.Kinds(Store.Table(name))
            Else
                Dim made As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each column In TypedColumns(name)
                    made(column.Key) = Declared(column.Value)
                Next
                Dim at As Integer = tokens.FindIndex(Function(t) String.Equals(TokenName(t), name, StringComparison.OrdinalIgnoreCase))
                Dim open As Integer = NextCode(tokens, at)
                If made.Count = 0 AndAlso String.Equals(PrevWord(tokens, at), "INTO", StringComparison.OrdinalIgnoreCase) AndAlso open >= 0 AndAlso tokens(open) = "(" Then
                    For j As Integer = open + 1 To Closing(tokens, open) - 1
                        If TokenName(tokens(j)) IsNot Nothing Then made(TokenName(tokens(j))) = "VARTEXT"
                    Next
                End If
                If made.Count > 0 Then kinds(name) = made
            End If
        Next
        Dim changed As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For i As Integer = 0 To tokens.Count - 1
            Dim word As String = If(IsWord(tokens(i)), tokens(i).ToUpperInvariant(), "")
            If word = "INSERT" OrElse word = "UPDATE" OrElse word = "DELETE" Then
                Dim j As Integer = NextCode(tokens, i)
                If j >= 0 AndAlso (tokens(j).Equals("INTO", StringComparison.OrdinalIgnoreCase) OrElse tokens(j).Equals("FROM", StringComparison.OrdinalIgnoreCase)) Then j = NextCode(tokens, j)
                If j >= 0 AndAlso TokenName(tokens(j)) IsNot Nothing AndAlso kinds.ContainsKey(TokenName(tokens(j))) Then changed.Add(TokenName(tokens(j)))
            End If
        Next
        Dim textColumns As New HashSet(Of String)(kinds.Values.SelectMany(Function(k) k.Where(Function(c) c.Value = "VARTEXT").Select(Function(c) c.Key)), StringComparer.OrdinalIgnoreCase)
        Dim aliases As Dictionary(Of String, String) = TableAliases(tokens, kinds.Keys)
        Dim schema As Boolean = tokens.Any(Function(t) String.Equals(TokenName(t), "INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase))
        If schema Then textColumns.UnionWith({"TABLE_NAME", "COLUMN_NAME", "DATA_TYPE"})
        Mapped(tokens, textColumns)
        Dim text As String = String.Concat(tokens) & suffix

        Using connection As New SqliteConnection("Data Source=:memory:")
            connection.Open()
            Register(connection)
            Dim copies As New Dictionary(Of String, List(Of DataRow))(StringComparer.OrdinalIgnoreCase)
            For Each entry In kinds
                copies(entry.Key) = Copy(connection, entry.Key, entry.Value, stored.Contains(entry.Key))
            Next
            If schema Then AddSchema(connection)
            Dim before As New Dictionary(Of String, Dictionary(Of Long, Dictionary(Of String, Object)))(StringComparer.OrdinalIgnoreCase)
            For Each name As String In changed
                before(name) = ReadBack(connection, name)
            Next
            For attempt As Integer = 1 To 30
                Exec(connection, "BEGIN")
                Try
                    Using command As SqliteCommand = connection.CreateCommand()
                        command.CommandText = text
                        Using reader As SqliteDataReader = command.ExecuteReader()
                            Do
                                If reader.FieldCount > 0 Then result.Tables.Add(Read(reader, "Table" & If(result.Tables.Count = 0, "", CStr(result.Tables.Count))))
                            Loop While reader.NextResult()
                        End Using
                    End Using
                    Exec(connection, "COMMIT")
                    Exit For
                Catch ex As SqliteException
                    Try
                        Exec(connection, "ROLLBACK")
                    Catch rollbackError As SqliteException
                    End Try
                    result.Tables.Clear()
                    ' A column that the sample rows never held is added, empty, and the text runs again.
                    Dim missing As Match = Regex.Match(ex.Message, "no such column: (?:(\w+)\.)?(\w+)|table (\w+) has no column named (\w+)")
                    ' T-SQL rejects a column name that its table does not declare; here a missing
                    ' column is added empty and the text is run again, and the error is passed on
                    ' only on the thirtieth attempt or when the message names no column that can
                    ' be placed, so a misspelt column reads as nulls instead of failing.
                    If Not missing.Success OrElse attempt = 30 Then Throw
                    Dim table As String = If(missing.Groups(3).Success, missing.Groups(3).Value, Nothing)
                    Dim column As String = If(missing.Groups(4).Success, missing.Groups(4).Value, missing.Groups(2).Value)
                    If table Is Nothing AndAlso missing.Groups(1).Success Then aliases.TryGetValue(missing.Groups(1).Value, table)
                    If table Is Nothing Then table = kinds.Keys.FirstOrDefault(Function(k) Not kinds(k).ContainsKey(column))
                    If table Is Nothing OrElse Not kinds.ContainsKey(table) OrElse kinds(table).ContainsKey(column) Then Throw
                    Dim typed As Type = Nothing
                    Dim kind As String = If(TypedColumns(table).TryGetValue(column, typed), Declared(typed), "VARTEXT")
                    kinds(table)(column) = kind
                    Exec(connection, "ALTER TABLE [" & table & "] ADD COLUMN [" & column & "] " & kind & Collation(kind))
                End Try
            Next
            For Each name As String In changed
                WriteBack(name, kinds(name), copies(name), before(name), ReadBack(connection, name))
            Next
        End Using
        Return True
    End Function

    ' ---- the text: tokens and the T-SQL forms mapped ----

    ''' <summary>The text as tokens (words, [names], 'strings' without an N before them, numbers, spaces, signs); comments become a space.</summary>
    Private Function Tokenize(ByVal sql As String) As List(Of String)
        Dim tokens As New List(Of String)
        For Each m As Match In s_TokenForm.Matches(sql)
            Dim t As String = m.Value
            If t.StartsWith("--") OrElse t.StartsWith("/*") Then t = " "
            If t.StartsWith("N'") Then t = t.Substring(1)
            tokens.Add(t)
        Next
        Return tokens
    End Function

    ''' <summary>Drops what SQLite need not read: dbo., table hints, SET NOCOUNT; the server's fund list functions read the fund table; LIMIT as a name is bracketed.</summary>
    Private Sub Plain(ByVal tokens As List(Of String))
        For i As Integer = 0 To tokens.Count - 1
            Dim name As String = TokenName(tokens(i))
            Dim [next] As Integer = NextCode(tokens, i)
            If String.Equals(name, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso [next] >= 0 AndAlso tokens([next]) = "." Then
                Blank(tokens, i, [next])
            ElseIf tokens(i) = "(" AndAlso [next] >= 0 AndAlso {"NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK"}.Contains(tokens([next]), StringComparer.OrdinalIgnoreCase) AndAlso NextCode(tokens, [next]) >= 0 AndAlso tokens(NextCode(tokens, [next])) = ")" Then
                Dim withWord As Integer = PrevCode(tokens, i)
                Blank(tokens, If(withWord >= 0 AndAlso tokens(withWord).Equals("WITH", StringComparison.OrdinalIgnoreCase), withWord, i), NextCode(tokens, [next]))
            ElseIf IsWord(tokens(i)) AndAlso tokens(i).Equals("LIMIT", StringComparison.OrdinalIgnoreCase) Then
                ' (a name to the server, a word of SQLite's own)
                tokens(i) = "[" & tokens(i) & "]"
            ElseIf String.Equals(name, "SET", StringComparison.OrdinalIgnoreCase) AndAlso [next] >= 0 AndAlso tokens([next]).Equals("NOCOUNT", StringComparison.OrdinalIgnoreCase) Then
                Blank(tokens, i, NextCode(tokens, [next]))
            ElseIf IsWord(tokens(i)) AndAlso [next] >= 0 AndAlso tokens([next]) = "(" AndAlso Regex.IsMatch(tokens(i), "^fn_GetFundListBy(Company|User)$", RegexOptions.IgnoreCase) Then
                ' (the sample funds carry no company, and every user sees every fund)
                Blank(tokens, i, Closing(tokens, [next]))
                tokens(i) = "aaAAAFundSdf"
            ElseIf IsWord(tokens(i)) AndAlso [next] >= 0 AndAlso tokens([next]) = "(" AndAlso tokens(i).Equals("fn_GetListArray", StringComparison.OrdinalIgnoreCase) Then
                ' (the items of a comma-separated list, one row each in column Item)
                Dim closes As Integer = Closing(tokens, [next])
                tokens(i) = "(WITH RECURSIVE ListItems(Item, Rest) AS (SELECT NULL, "
                tokens(closes) = ") || ',' UNION ALL SELECT substr(Rest, 1, instr(Rest, ',') - 1), substr(Rest, instr(Rest, ',') + 1) FROM ListItems WHERE Rest <> '') SELECT trim(Item) AS Item FROM ListItems WHERE trim(Item) <> '')"
            End If
        Next
    End Sub

    ''' <summary>A field of a SELECT list written "Name = expression" becomes "expression AS [Name]".</summary>
    Private Sub NamedFields(ByVal tokens As List(Of String))
        For s As Integer = tokens.Count - 1 To 0 Step -1
            If Not tokens(s).Equals("SELECT", StringComparison.OrdinalIgnoreCase) Then Continue For
            ' the starts of the list's fields, and where the list ends
            Dim starts As New List(Of Integer)
            Dim depth As Integer = 0, [end] As Integer = tokens.Count
            Dim first As Integer = NextCode(tokens, s)
            If first >= 0 Then starts.Add(first)
            For j As Integer = s + 1 To tokens.Count - 1
                If tokens(j) = "(" Then depth += 1
                If tokens(j) = ")" Then depth -= 1
                If depth < 0 OrElse (depth = 0 AndAlso ({"FROM", "INTO", "WHERE", "UNION", "ORDER", "GROUP"}.Contains(tokens(j), StringComparer.OrdinalIgnoreCase) OrElse tokens(j) = ";")) Then
                    [end] = j
                    Exit For
                End If
                If depth = 0 AndAlso tokens(j) = "," AndAlso NextCode(tokens, j) >= 0 Then starts.Add(NextCode(tokens, j))
            Next
            For k As Integer = starts.Count - 1 To 0 Step -1
                Dim name As String = TokenName(tokens(starts(k)))
                Dim equals As Integer = NextCode(tokens, starts(k))
                If name Is Nothing OrElse (IsWord(tokens(starts(k))) AndAlso s_Keywords.Contains(name)) OrElse equals < 0 OrElse tokens(equals) <> "=" Then Continue For
                Dim fieldEnd As Integer = If(k + 1 < starts.Count, PrevCode(tokens, starts(k + 1)), [end])
                tokens.Insert(fieldEnd, " AS [" & name & "] ")
                Blank(tokens, starts(k), equals)
            Next
        Next
    End Sub

    ''' <summary>Maps the T-SQL forms to SQLite's (see the module's summary); textColumns are the columns that + joins as text.</summary>
    Private Sub Mapped(ByVal tokens As List(Of String), ByVal textColumns As HashSet(Of String))
        NamedFields(tokens)
        For i As Integer = tokens.Count - 1 To 0 Step -1
            If Not IsWord(tokens(i)) Then Continue For
            Dim open As Integer = NextCode(tokens, i)
            Dim called As Boolean = open >= 0 AndAlso tokens(open) = "("
            Select Case tokens(i).ToUpperInvariant()
                Case "ISNULL"
                    If called Then tokens(i) = "ifnull"
                Case "LEFT", "RIGHT"
                    If called Then tokens(i) = "tsql_" & tokens(i).ToLowerInvariant()
                Case "DATEDIFF", "DATEADD", "DATEPART", "DATENAME"
                    Dim part As Integer = If(called, NextCode(tokens, open), -1)
                    If part >= 0 AndAlso IsWord(tokens(part)) Then tokens(part) = "'" & tokens(part) & "'"
                Case "CONVERT"
                    If called Then
                        Dim comma As Integer = TopLevel(tokens, open, ",")
                        If comma > 0 Then
                            Dim type As String = String.Concat(tokens.Skip(open + 1).Take(comma - open - 1)).Trim()
                            Blank(tokens, open + 1, comma - 1)
                            tokens(open + 1) = "'" & type & "'"
                            tokens(i) = "tsql_convert"
                        End If
                    End If
                Case "CAST"
                    If called Then
                        Dim asWord As Integer = TopLevel(tokens, open, "AS")
                        Dim close As Integer = Closing(tokens, open)
                        If asWord > 0 Then
                            Dim type As String = String.Concat(tokens.Skip(asWord + 1).Take(close - asWord - 1)).Trim()
                            Blank(tokens, asWord, close - 1)
                            tokens.Insert(open + 1, "'" & type & "', ")
                            tokens(i) = "tsql_convert"
                        End If
                    End If
                Case "FN_GETLISTARRAY"
                    ' The server's list splitter: the items of the comma-separated text, as rows of Item.
                    If called Then
                        Dim close As Integer = Closing(tokens, open)
                        tokens(close) = ", ',', '"",""') || '""]'))"
                        tokens(open) = "(SELECT trim(value) AS Item FROM json_each('[""' || replace("
                        tokens(i) = ""
                    End If
                Case "TOP"
                    Dim selectWord As Integer = PrevCode(tokens, i)
                    If selectWord >= 0 AndAlso (tokens(selectWord).Equals("DISTINCT", StringComparison.OrdinalIgnoreCase) OrElse tokens(selectWord).Equals("ALL", StringComparison.OrdinalIgnoreCase)) Then selectWord = PrevCode(tokens, selectWord)
                    If selectWord < 0 OrElse Not tokens(selectWord).Equals("SELECT", StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim count As Integer = NextCode(tokens, i), last As Integer = count
                    If count >= 0 AndAlso tokens(count) = "(" Then
                        last = Closing(tokens, count)
                        count = NextCode(tokens, count)
                    End If
                    If count < 0 OrElse Not Char.IsDigit(tokens(count)(0)) Then Continue For
                    Dim n As String = tokens(count)
                    ' T-SQL's TOP n PERCENT returns that share of the rows; here the PERCENT word
                    ' is dropped with the rest of the TOP clause and n becomes a row count, so TOP
                    ' 10 PERCENT of 500 rows yields 10 rows rather than 50.
                    If NextCode(tokens, last) >= 0 AndAlso tokens(NextCode(tokens, last)).Equals("PERCENT", StringComparison.OrdinalIgnoreCase) Then last = NextCode(tokens, last)
                    Blank(tokens, i, last)
                    ' The LIMIT ends the SELECT: before the bracket that closes it, a ; or the end.
                    Dim depth As Integer = 0, [end] As Integer = tokens.Count
                    For j As Integer = selectWord To tokens.Count - 1
                        If tokens(j) = "(" Then depth += 1
                        If tokens(j) = ")" Then depth -= 1
                        If depth < 0 OrElse (depth = 0 AndAlso tokens(j) = ";") Then
                            [end] = j
                            Exit For
                        End If
                    Next
                    tokens.Insert([end], " LIMIT " & n & " ")
            End Select
        Next
        ' A + with text on either side joins text.
        Dim joined As Boolean = True
        While joined
            joined = False
            For i As Integer = 0 To tokens.Count - 1
                If tokens(i) <> "+" Then Continue For
                Dim leftEnd As Integer = PrevCode(tokens, i), rightStart As Integer = NextCode(tokens, i)
                If leftEnd < 0 OrElse rightStart < 0 Then Continue For
                Dim leftStart As Integer = OperandStart(tokens, leftEnd), rightEnd As Integer = OperandEnd(tokens, rightStart)
                If IsText(tokens, leftStart, leftEnd, textColumns) OrElse IsText(tokens, rightStart, rightEnd, textColumns) OrElse PrevCode(tokens, leftStart) >= 0 AndAlso tokens(PrevCode(tokens, leftStart)) = "||" OrElse NextCode(tokens, rightEnd) >= 0 AndAlso tokens(NextCode(tokens, rightEnd)) = "||" Then
                    tokens(i) = "||"
                    joined = True
                End If
            Next
        End While
        ' A date in quotes is written as the engine keeps dates.
        For i As Integer = 0 To tokens.Count - 1
            If tokens(i).Length < 2 OrElse tokens(i)(0) <> "'"c Then Continue For
            Dim value As String = tokens(i).Substring(1, tokens(i).Length - 2)
            Dim day As Date
            If Not Regex.IsMatch(value, "^\s*\d{8}\s*$") AndAlso ParseDate(value, day) Then tokens(i) = "'" & DateText(day) & "'"
        Next
    End Sub

    ''' <summary>The first token of the operand that ends at the token (a name, a.b, a call, a bracket, CASE ... END).</summary>
    Private Function OperandStart(ByVal tokens As List(Of String), ByVal last As Integer) As Integer
        Dim start As Integer = last
        If tokens(last) = ")" Then
            Dim depth As Integer = 0
            For j As Integer = last To 0 Step -1
                If tokens(j) = ")" Then depth += 1
                If tokens(j) = "(" Then depth -= 1
                If depth = 0 Then
                    start = j
                    Exit For
                End If
            Next
            Dim fn As Integer = PrevCode(tokens, start)
            If fn >= 0 AndAlso IsWord(tokens(fn)) AndAlso Not s_Keywords.Contains(tokens(fn)) Then start = fn
        ElseIf tokens(last).Equals("END", StringComparison.OrdinalIgnoreCase) Then
            Dim depth As Integer = 0
            For j As Integer = last To 0 Step -1
                If tokens(j).Equals("END", StringComparison.OrdinalIgnoreCase) Then depth += 1
                If tokens(j).Equals("CASE", StringComparison.OrdinalIgnoreCase) Then depth -= 1
                If depth = 0 Then Return j
            Next
        End If
        Do
            Dim dot As Integer = PrevCode(tokens, start)
            Dim owner As Integer = PrevCode(tokens, dot)
            If dot < 0 OrElse owner < 0 OrElse tokens(dot) <> "." OrElse TokenName(tokens(owner)) Is Nothing Then Return start
            start = owner
        Loop
    End Function

    ''' <summary>The last token of the operand that starts at the token.</summary>
    Private Function OperandEnd(ByVal tokens As List(Of String), ByVal first As Integer) As Integer
        Dim last As Integer = first
        If tokens(first).Equals("CASE", StringComparison.OrdinalIgnoreCase) Then
            Dim depth As Integer = 0
            For j As Integer = first To tokens.Count - 1
                If tokens(j).Equals("CASE", StringComparison.OrdinalIgnoreCase) Then depth += 1
                If tokens(j).Equals("END", StringComparison.OrdinalIgnoreCase) Then depth -= 1
                If depth = 0 Then Return j
            Next
            Return tokens.Count - 1
        End If
        Dim [next] As Integer = NextCode(tokens, first)
        If tokens(first) = "(" Then Return Math.Max(first, Closing(tokens, first))
        If IsWord(tokens(first)) AndAlso [next] >= 0 AndAlso tokens([next]) = "(" Then Return Math.Max(first, Closing(tokens, [next]))
        Do
            Dim dot As Integer = NextCode(tokens, last)
            Dim member As Integer = NextCode(tokens, dot)
            If dot < 0 OrElse member < 0 OrElse tokens(dot) <> "." OrElse TokenName(tokens(member)) Is Nothing Then Return last
            last = member
        Loop
    End Function

    ''' <summary>True when the operand is text: a 'string', a text column, a call giving text, or a bracket or CASE holding text.</summary>
    Private Function IsText(ByVal tokens As List(Of String), ByVal first As Integer, ByVal last As Integer, ByVal textColumns As HashSet(Of String)) As Boolean
        If first = last Then
            If tokens(first).StartsWith("'") Then Return True
            Return TokenName(tokens(first)) IsNot Nothing AndAlso textColumns.Contains(TokenName(tokens(first)))
        End If
        If tokens(last) <> ")" Then
            If tokens(first).Equals("CASE", StringComparison.OrdinalIgnoreCase) Then
                For j As Integer = first To last
                    If (tokens(j).Equals("THEN", StringComparison.OrdinalIgnoreCase) OrElse tokens(j).Equals("ELSE", StringComparison.OrdinalIgnoreCase)) AndAlso NextCode(tokens, j) >= 0 AndAlso IsText(tokens, NextCode(tokens, j), OperandEnd(tokens, NextCode(tokens, j)), textColumns) Then Return True
                Next
                Return False
            End If
            Return IsText(tokens, last, last, textColumns)
        End If
        Dim open As Integer = If(tokens(first) = "(", first, NextCode(tokens, first))
        If tokens(first) <> "(" Then
            Dim fn As String = tokens(first)
            If s_TextFunctions.Contains(fn) Then Return True
            If fn.Equals("tsql_convert", StringComparison.OrdinalIgnoreCase) Then Return Regex.IsMatch(tokens(NextCode(tokens, open)), "^'n?(var)?char|^'n?text", RegexOptions.IgnoreCase)
            If Not {"ifnull", "coalesce", "nullif", "iif", "max", "min"}.Contains(fn, StringComparer.OrdinalIgnoreCase) Then Return False
        End If
        ' A bracket, or a call giving one of its arguments: text when one of them is.
        Dim start As Integer = open + 1, depth As Integer = 0
        For j As Integer = open + 1 To last
            If tokens(j) = "(" Then depth += 1
            If tokens(j) = ")" Then depth -= 1
            If tokens(j) = "||" AndAlso depth = 0 Then Return True
            If (tokens(j) = "," AndAlso depth = 0) OrElse j = last Then
                Dim argFirst As Integer = If(tokens(start).Trim() = "", NextCode(tokens, start), start)
                Dim argLast As Integer = If(tokens(j - 1).Trim() = "", PrevCode(tokens, j - 1), j - 1)
                If argFirst >= 0 AndAlso argLast >= argFirst AndAlso OperandEnd(tokens, argFirst) = argLast AndAlso IsText(tokens, argFirst, argLast, textColumns) Then Return True
                start = j + 1
            End If
        Next
        Return False
    End Function

    ''' <summary>The tables' aliases (A in "FROM T A" or "JOIN T AS A") and the tables' own names, each giving its table.</summary>
    Private Function TableAliases(ByVal tokens As List(Of String), ByVal tables As IEnumerable(Of String)) As Dictionary(Of String, String)
        Dim aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each table As String In tables
            aliases(table) = table
        Next
        For i As Integer = 0 To tokens.Count - 1
            Dim name As String = TokenName(tokens(i))
            If name Is Nothing OrElse Not tables.Contains(name, StringComparer.OrdinalIgnoreCase) Then Continue For
            Dim j As Integer = NextCode(tokens, i)
            If j >= 0 AndAlso tokens(j).Equals("AS", StringComparison.OrdinalIgnoreCase) Then j = NextCode(tokens, j)
            If j >= 0 AndAlso TokenName(tokens(j)) IsNot Nothing AndAlso Not s_Keywords.Contains(tokens(j)) AndAlso Not aliases.ContainsKey(TokenName(tokens(j))) Then aliases(TokenName(tokens(j))) = tables.First(Function(t) t.Equals(name, StringComparison.OrdinalIgnoreCase))
        Next
        Return aliases
    End Function

    Private Function IsWord(ByVal token As String) As Boolean
        Return token.Length > 0 AndAlso (Char.IsLetter(token(0)) OrElse token(0) = "_"c OrElse token(0) = "@"c OrElse token(0) = "#"c)
    End Function

    ''' <summary>The name a word or [bracketed name] gives; Nothing for any other token.</summary>
    Private Function TokenName(ByVal token As String) As String
        If IsWord(token) Then Return token
        If token.Length >= 2 AndAlso token(0) = "["c Then Return token.Substring(1, token.Length - 2)
        Return Nothing
    End Function

    Private Function NextCode(ByVal tokens As List(Of String), ByVal i As Integer) As Integer
        If i < 0 Then Return -1
        For j As Integer = i + 1 To tokens.Count - 1
            If tokens(j).Trim() <> "" Then Return j
        Next
        Return -1
    End Function

    Private Function PrevCode(ByVal tokens As List(Of String), ByVal i As Integer) As Integer
        For j As Integer = i - 1 To 0 Step -1
            If tokens(j).Trim() <> "" Then Return j
        Next
        Return -1
    End Function

    Private Function PrevWord(ByVal tokens As List(Of String), ByVal i As Integer) As String
        Dim j As Integer = PrevCode(tokens, i)
        Return If(j >= 0, tokens(j), "")
    End Function

    ''' <summary>The index of the ) that closes the ( at open (the last token when none does).</summary>
    Private Function Closing(ByVal tokens As List(Of String), ByVal open As Integer) As Integer
        Dim depth As Integer = 0
        For j As Integer = open To tokens.Count - 1
            If tokens(j) = "(" Then depth += 1
            If tokens(j) = ")" Then depth -= 1
            If depth = 0 Then Return j
        Next
        Return tokens.Count - 1
    End Function

    ''' <summary>The index of the first token (a sign or a word) inside the brackets opened at open and outside any deeper ones; -1 when none.</summary>
    Private Function TopLevel(ByVal tokens As List(Of String), ByVal open As Integer, ByVal token As String) As Integer
        Dim depth As Integer = 0
        For j As Integer = open To tokens.Count - 1
            If tokens(j) = "(" Then depth += 1
            If tokens(j) = ")" Then depth -= 1
            If depth = 0 Then Return -1
            If depth = 1 AndAlso tokens(j).Equals(token, StringComparison.OrdinalIgnoreCase) Then Return j
        Next
        Return -1
    End Function

    Private Sub Blank(ByVal tokens As List(Of String), ByVal first As Integer, ByVal last As Integer)
        For j As Integer = first To Math.Min(last, tokens.Count - 1)
            tokens(j) = " "
        Next
    End Sub

    ' ---- the tables: kinds of column, copies and changes written back ----

    ''' <summary>
    ''' The SQLite type each column of a store table is copied as: the type the store or a typed table of
    ''' the service references declares, else the one all its stored values read as (true/false, a date,
    ''' a number without leading zeros, kept as a real number so that a division keeps its fraction),
    ''' else text.
    ''' </summary>
    Private Function Kinds(ByVal table As DataTable) As Dictionary(Of String, String)
        Dim typed As Dictionary(Of String, Type) = TypedColumns(table.TableName)
        Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim rows As DataRow() = table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToArray()
        For Each column As DataColumn In table.Columns
            Dim type As Type = Nothing
            If column.DataType IsNot GetType(String) Then
                type = column.DataType
            ElseIf typed.TryGetValue(column.ColumnName, type) AndAlso type Is GetType(String) Then
                type = Nothing
            End If
            If type IsNot Nothing Then
                result(column.ColumnName) = Declared(type)
                Continue For
            End If
            Dim values As String() = rows.Select(Function(r) Store.Text(r(column))).Where(Function(v) Not String.IsNullOrEmpty(v)).ToArray()
            Dim day As Date
            If values.Length = 0 Then
                result(column.ColumnName) = "VARTEXT"
            ElseIf values.All(Function(v) v.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse v.Equals("false", StringComparison.OrdinalIgnoreCase)) Then
                result(column.ColumnName) = "BOOLINT"
            ElseIf values.All(Function(v) Regex.IsMatch(v, "^\d{4}-\d{2}-\d{2}([T ]\d{2}:\d{2}(:\d{2}(\.\d+)?)?)?(Z|[+-]\d{2}:\d{2})?$") AndAlso ParseDate(v, day)) Then
                result(column.ColumnName) = "DATETEXT"
            ElseIf values.All(Function(v) Regex.IsMatch(v, "^-?(0|[1-9]\d*)(\.\d+)?$")) AndAlso Not Regex.IsMatch(column.ColumnName, "^q[A-Z]") Then
                ' (a code, qStockCode, stays text however it reads)
                result(column.ColumnName) = "DECIMALREAL"
            Else
                result(column.ColumnName) = "VARTEXT"
            End If
        Next
        Return result
    End Function

    ''' <summary>The SQLite type a column of that .NET type is copied as (names SQLite's own never are, so a result column tells its kind).</summary>
    Private Function Declared(ByVal type As Type) As String
        Select Case True
            Case type Is GetType(Boolean) : Return "BOOLINT"
            Case type Is GetType(Date) : Return "DATETEXT"
            Case type Is GetType(Decimal) : Return "DECIMALREAL"
            Case type Is GetType(Double), type Is GetType(Single) : Return "FLOAT"
            Case type Is GetType(Integer) : Return "INT"
            Case type Is GetType(Long) : Return "BIGINT"
            Case type Is GetType(Short) : Return "SMALLINT"
            Case type Is GetType(Byte) : Return "TINYINT"
            Case type Is GetType(Byte()) : Return "BLOBDATA"
        End Select
        Return "VARTEXT"
    End Function

    ''' <summary>The .NET type of a column of that SQLite type; Nothing for a computed value.</summary>
    Private Function ClrType(ByVal kind As String) As Type
        Select Case kind
            Case "BOOLINT" : Return GetType(Boolean)
            Case "DATETEXT" : Return GetType(Date)
            Case "DECIMALREAL" : Return GetType(Decimal)
            Case "FLOAT" : Return GetType(Double)
            Case "INT" : Return GetType(Integer)
            Case "BIGINT" : Return GetType(Long)
            Case "SMALLINT" : Return GetType(Short)
            Case "TINYINT" : Return GetType(Byte)
            Case "BLOBDATA" : Return GetType(Byte())
            Case "VARTEXT" : Return GetType(String)
        End Select
        Return Nothing
    End Function

    Private Function ServerType(ByVal kind As String) As String
        Select Case kind
            Case "BOOLINT" : Return "bit"
            Case "DATETEXT" : Return "datetime"
            Case "DECIMALREAL" : Return "decimal"
            Case "FLOAT" : Return "float"
            Case "INT" : Return "int"
            Case "BIGINT" : Return "bigint"
            Case "SMALLINT" : Return "smallint"
            Case "TINYINT" : Return "tinyint"
            Case "BLOBDATA" : Return "varbinary"
        End Select
        Return "varchar"
    End Function

    Private Function ServerLength(ByVal kind As String) As Integer
        Select Case kind
            Case "BOOLINT", "TINYINT" : Return 1
            Case "DATETEXT" : Return 16
            Case "DECIMALREAL" : Return 20
            Case "FLOAT", "BIGINT" : Return 8
            Case "INT" : Return 4
            Case "SMALLINT" : Return 2
        End Select
        Return 8000
    End Function

    Private Function Collation(ByVal kind As String) As String
        If kind = "VARTEXT" Then Return " COLLATE TSQL"
        If kind = "DATETEXT" Then Return " COLLATE TSQLDATE"
        Return ""
    End Function

    ''' <summary>The columns and types a typed table of that name in the service references declares (none when there is no such table).</summary>
    Public Function TypedColumns(ByVal tableName As String) As Dictionary(Of String, Type)
        SyncLock s_Typed
            If s_TypedTables Is Nothing Then
                Dim types As Type()
                Try
                    types = GetType(FendarenServiceRef.FendarenServices).Assembly.GetTypes()
                Catch ex As Reflection.ReflectionTypeLoadException
                    types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
                End Try
                s_TypedTables = types.Where(Function(t) GetType(DataTable).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.ContainsGenericParameters AndAlso t.Name.EndsWith("DataTable") AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing).ToLookup(Function(t) t.Name.Substring(0, t.Name.Length - "DataTable".Length), StringComparer.OrdinalIgnoreCase)
            End If
            Dim columns As Dictionary(Of String, Type) = Nothing
            If Not s_Typed.TryGetValue(tableName, columns) Then
                columns = New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)
                For Each type As Type In s_TypedTables(tableName)
                    Try
                        For Each column As DataColumn In CType(Activator.CreateInstance(type), DataTable).Columns
                            If Not columns.ContainsKey(column.ColumnName) Then columns(column.ColumnName) = column.DataType
                        Next
                    Catch ex As Exception
                    End Try
                Next
                s_Typed(tableName) = columns
            End If
            Return columns
        End SyncLock
    End Function

    ''' <summary>Makes the table in SQLite and copies the store's rows into it (rowid = the row's place, from 1); returns the store rows copied.</summary>
    Private Function Copy(ByVal connection As SqliteConnection, ByVal name As String, ByVal kinds As Dictionary(Of String, String), ByVal isStored As Boolean) As List(Of DataRow)
        Dim names As String() = kinds.Keys.ToArray()
        Exec(connection, "CREATE TABLE [" & name & "] (" & String.Join(", ", names.Select(Function(c) "[" & c & "] " & kinds(c) & Collation(kinds(c)))) & ")")
        Dim rows As New List(Of DataRow)
        If Not isStored OrElse names.Length = 0 Then Return rows
        Dim stored As DataTable = Store.Table(name)
        rows.AddRange(stored.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted))
        Using transaction As SqliteTransaction = connection.BeginTransaction()
            Using command As SqliteCommand = connection.CreateCommand()
                command.Transaction = transaction
                command.CommandText = "INSERT INTO [" & name & "] (rowid, " & String.Join(", ", names.Select(Function(c) "[" & c & "]")) & ") VALUES ($r" & String.Concat(Enumerable.Range(0, names.Length).Select(Function(k) ", $p" & k)) & ")"
                command.Parameters.Add("$r", SqliteType.Integer)
                For k As Integer = 0 To names.Length - 1
                    command.Parameters.Add("$p" & k, SqliteType.Text)
                Next
                For r As Integer = 0 To rows.Count - 1
                    command.Parameters(0).Value = CLng(r + 1)
                    For k As Integer = 0 To names.Length - 1
                        Dim value As Object = ToSqlite(rows(r)(names(k)), kinds(names(k)))
                        command.Parameters(k + 1).SqliteType = If(TypeOf value Is Long, SqliteType.Integer, If(TypeOf value Is Double, SqliteType.Real, If(TypeOf value Is Byte(), SqliteType.Blob, SqliteType.Text)))
                        command.Parameters(k + 1).Value = value
                    Next
                    command.ExecuteNonQuery()
                Next
            End Using
            transaction.Commit()
        End Using
        Return rows
    End Function

    ''' <summary>INFORMATION_SCHEMA.COLUMNS, TABLES and PARAMETERS of the store's tables (the server's stored procedures are not here: no parameters).</summary>
    Private Sub AddSchema(ByVal connection As SqliteConnection)
        Exec(connection, "ATTACH DATABASE ':memory:' AS INFORMATION_SCHEMA")
        Exec(connection, "CREATE TABLE INFORMATION_SCHEMA.COLUMNS (TABLE_NAME VARTEXT COLLATE TSQL, COLUMN_NAME VARTEXT COLLATE TSQL, DATA_TYPE VARTEXT COLLATE TSQL, ORDINAL_POSITION INT, IS_NULLABLE VARTEXT COLLATE TSQL)")
        Exec(connection, "CREATE TABLE INFORMATION_SCHEMA.TABLES (TABLE_NAME VARTEXT COLLATE TSQL, TABLE_TYPE VARTEXT COLLATE TSQL)")
        Exec(connection, "CREATE TABLE INFORMATION_SCHEMA.PARAMETERS (SPECIFIC_NAME VARTEXT COLLATE TSQL, PARAMETER_NAME VARTEXT COLLATE TSQL, DATA_TYPE VARTEXT COLLATE TSQL, ORDINAL_POSITION INT)")
        Using transaction As SqliteTransaction = connection.BeginTransaction()
            Using command As SqliteCommand = connection.CreateCommand()
                command.Transaction = transaction
                For Each name As String In Store.TableNames()
                    Dim table As DataTable = Store.Table(name)
                    command.Parameters.Clear()
                    command.CommandText = "INSERT INTO INFORMATION_SCHEMA.TABLES VALUES ($t, 'BASE TABLE')"
                    command.Parameters.AddWithValue("$t", name)
                    command.ExecuteNonQuery()
                    Dim position As Integer = 0
                    For Each kind In Kinds(table)
                        position += 1
                        command.Parameters.Clear()
                        ' Every column is listed with IS_NULLABLE 'YES' and a DATA_TYPE derived
                        ' from its kind through ServerType, while the server reports each column's
                        ' declared nullability and type; a query that filters on IS_NULLABLE =
                        ' 'NO' finds nothing here.
                        command.CommandText = "INSERT INTO INFORMATION_SCHEMA.COLUMNS VALUES ($t, $c, $d, $p, 'YES')"
                        command.Parameters.AddWithValue("$t", name)
                        command.Parameters.AddWithValue("$c", kind.Key)
                        command.Parameters.AddWithValue("$d", ServerType(kind.Value))
                        command.Parameters.AddWithValue("$p", position)
                        command.ExecuteNonQuery()
                    Next
                Next
            End Using
            transaction.Commit()
        End Using
    End Sub

    ''' <summary>Every row of the SQLite table by rowid, each a column name to value map.</summary>
    Private Function ReadBack(ByVal connection As SqliteConnection, ByVal name As String) As Dictionary(Of Long, Dictionary(Of String, Object))
        Dim rows As New Dictionary(Of Long, Dictionary(Of String, Object))
        Using command As SqliteCommand = connection.CreateCommand()
            command.CommandText = "SELECT rowid AS [$rowid], * FROM [" & name & "]"
            Using reader As SqliteDataReader = command.ExecuteReader()
                While reader.Read()
                    Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For k As Integer = 1 To reader.FieldCount - 1
                        values(reader.GetName(k)) = reader.GetValue(k)
                    Next
                    rows(reader.GetInt64(0)) = values
                End While
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>Puts into the store what the text changed in the table: changed values, removed rows and added rows.</summary>
    Private Sub WriteBack(ByVal name As String, ByVal kinds As Dictionary(Of String, String), ByVal copied As List(Of DataRow), ByVal before As Dictionary(Of Long, Dictionary(Of String, Object)), ByVal after As Dictionary(Of Long, Dictionary(Of String, Object)))
        Dim stored As DataTable = Store.Table(name)
        For Each rowid As Long In before.Keys
            If Not after.ContainsKey(rowid) AndAlso rowid <= copied.Count Then stored.Rows.Remove(copied(CInt(rowid) - 1))
        Next
        For Each row In after
            Dim target As DataRow = If(before.ContainsKey(row.Key) AndAlso row.Key <= copied.Count, copied(CInt(row.Key) - 1), Nothing)
            Dim added As Boolean = target Is Nothing
            If added Then target = stored.NewRow()
            For Each value In row.Value
                Dim old As Object = Nothing
                If Not added AndAlso before(row.Key).TryGetValue(value.Key, old) AndAlso SameValue(old, value.Value) Then Continue For
                If added AndAlso IsDBNull(value.Value) Then Continue For
                If Not stored.Columns.Contains(value.Key) Then stored.Columns.Add(value.Key, If(stored.Rows.Count = 0, If(ClrType(kinds(value.Key)), GetType(String)), GetType(String)))
                Dim typed As Object = FromSqlite(value.Value, kinds(value.Key))
                ' (a date in a text column goes back in the store's own form)
                If TypeOf typed Is String AndAlso s_DateText.IsMatch(CStr(typed)) Then typed = FromSqlite(typed, "DATETEXT")
                target(value.Key) = If(stored.Columns(value.Key).DataType Is GetType(String), If(CObj(Store.Text(typed)), DBNull.Value), Store.ToType(typed, stored.Columns(value.Key).DataType))
            Next
            If added Then stored.Rows.Add(target)
        Next
        stored.AcceptChanges()
    End Sub

    Private Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
        If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return CType(a, Byte()).SequenceEqual(CType(b, Byte()))
        Return Object.Equals(a, b)
    End Function

    ''' <summary>A stored value as SQLite keeps it for the kind of column (a date as yyyy-MM-dd HH:mm:ss, true as 1).</summary>
    Private Function ToSqlite(ByVal value As Object, ByVal kind As String) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
        If TypeOf value Is Byte() Then Return value
        Dim text As String = Store.Text(value)
        Dim day As Date
        ' A date the store keeps in a text column (2026-12-14T00:00:00) is written as the engine keeps dates.
        If kind = "VARTEXT" Then Return If(Regex.IsMatch(text, "^\d{4}-\d{2}-\d{2}T\d{2}:\d{2}:\d{2}(\.\d+)?$") AndAlso ParseDate(text, day), DateText(day), text)
        If text.Trim() = "" Then Return DBNull.Value
        Select Case kind
            Case "BOOLINT"
                If Regex.IsMatch(text, "^\s*(true|1|y)\s*$", RegexOptions.IgnoreCase) Then Return 1L
                If Regex.IsMatch(text, "^\s*(false|0|n)\s*$", RegexOptions.IgnoreCase) Then Return 0L
            Case "DATETEXT"
                If TypeOf value Is Date Then Return DateText(CDate(value))
                If ParseDate(text, day) Then Return DateText(day)
            Case "BLOBDATA"
                Try
                    Return Convert.FromBase64String(text)
                Catch ex As FormatException
                End Try
            Case Else
                Dim number As Decimal
                If Decimal.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then
                    If number = Decimal.Truncate(number) AndAlso Math.Abs(number) < Long.MaxValue Then Return CLng(number)
                    Return CDbl(number)
                End If
        End Select
        Return text
    End Function

    ''' <summary>A value SQLite gives as the .NET value of the column's kind (left as it is when it does not read as one).</summary>
    Private Function FromSqlite(ByVal value As Object, ByVal kind As String) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
        Try
            Select Case kind
                Case "BOOLINT"
                    If TypeOf value Is Long OrElse TypeOf value Is Double Then Return Convert.ToDouble(value) <> 0
                    Return Store.ToType(value, GetType(Boolean))
                Case "DATETEXT"
                    Dim day As Date
                    If ParseDate(Store.Text(value), day) Then Return day
                Case "DECIMALREAL"
                    Return Convert.ToDecimal(value, CultureInfo.InvariantCulture)
                Case "FLOAT"
                    Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
                Case "INT", "BIGINT", "SMALLINT", "TINYINT"
                    Return Convert.ChangeType(Convert.ToDecimal(value, CultureInfo.InvariantCulture), ClrType(kind), CultureInfo.InvariantCulture)
                Case "VARTEXT"
                    Return Store.Text(value)
            End Select
        Catch ex As Exception
        End Try
        Return value
    End Function

    ''' <summary>The rows of the reader's statement as a table: a column of the store keeps its kind, a computed one takes the kind all its values share.</summary>
    Private Function Read(ByVal reader As SqliteDataReader, ByVal tableName As String) As DataTable
        Dim count As Integer = reader.FieldCount
        Dim kinds(count - 1) As String
        For k As Integer = 0 To count - 1
            Try
                kinds(k) = reader.GetDataTypeName(k).ToUpperInvariant()
            Catch ex As Exception
                kinds(k) = ""
            End Try
        Next
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim values(count - 1) As Object
            reader.GetValues(values)
            rows.Add(values)
        End While
        Dim table As New DataTable(tableName)
        Dim unnamed As Integer = 0
        For k As Integer = 0 To count - 1
            Dim column As Integer = k
            Dim name As String = reader.GetName(k)
            If name = "" OrElse Regex.IsMatch(name, "[()'""+*/|,=<>]") Then
                unnamed += 1
                name = "Column" & unnamed
            End If
            Dim unique As String = name, n As Integer = 0
            While table.Columns.Contains(unique)
                n += 1
                unique = name & n
            End While
            Dim values As Object() = rows.Select(Function(r) r(column)).Where(Function(v) Not IsDBNull(v)).ToArray()
            Dim type As Type = ClrType(kinds(k))
            Dim kind As String = kinds(k)
            If type Is Nothing Then
                ' A computed value: whole numbers, numbers, dates written as the engine keeps them, bytes or text.
                Select Case True
                    Case values.Length = 0 : kind = "VARTEXT"
                    Case values.All(Function(v) TypeOf v Is Long) : kind = If(values.All(Function(v) Math.Abs(CLng(v)) <= Integer.MaxValue), "INT", "BIGINT")
                    Case values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) : kind = "DECIMALREAL"
                    Case values.All(Function(v) TypeOf v Is String AndAlso s_DateText.IsMatch(CStr(v))) : kind = "DATETEXT"
                    Case values.All(Function(v) TypeOf v Is Byte()) : kind = "BLOBDATA"
                    Case Else : kind = "VARTEXT"
                End Select
                type = ClrType(kind)
            End If
            ' A value that does not read as the column's kind makes it a text column.
            If kind <> "VARTEXT" AndAlso Not values.All(Function(v) type.IsInstanceOfType(FromSqlite(v, kind))) Then
                kind = "VARTEXT"
                type = GetType(String)
            End If
            table.Columns.Add(unique, type)
            For Each row As Object() In rows
                row(column) = FromSqlite(row(column), kind)
            Next
        Next
        table.BeginLoadData()
        For Each row As Object() In rows
            table.Rows.Add(row)
        Next
        table.EndLoadData()
        table.AcceptChanges()
        Return table
    End Function

    Private Sub Exec(ByVal connection As SqliteConnection, ByVal sql As String)
        Using command As SqliteCommand = connection.CreateCommand()
            command.CommandText = sql
            command.ExecuteNonQuery()
        End Using
    End Sub

    ' ---- dates and the registered functions ----

    ''' <summary>A date as the engine keeps it: yyyy-MM-dd HH:mm:ss (and .fff when it has milliseconds).</summary>
    Private Function DateText(ByVal day As Date) As String
        Return day.ToString(If(day.Millisecond = 0, DateForm, DateForm & ".fff"), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Reads a date written as the screens and the store write them (yyyy-MM-dd[Thh:mm:ss], yyyyMMdd [time], 14 Dec 2026, 12/14/2026 ...).</summary>
    Private Function ParseDate(ByVal text As String, ByRef day As Date) As Boolean
        Dim s As String = If(text, "").Trim()
        If Regex.IsMatch(s, "^\d{8}(\s+\d{1,2}:\d{2}(:\d{2})?(\s*[AaPp][Mm])?)?$") Then
            Dim time As Date
            If Not Date.TryParseExact(s.Substring(0, 8), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, day) Then Return False
            If s.Length > 8 AndAlso Date.TryParse("2000-01-01 " & s.Substring(8).Trim(), CultureInfo.InvariantCulture, DateTimeStyles.None, time) Then day = day.Add(time.TimeOfDay)
            Return True
        End If
        If Not Regex.IsMatch(s, "^(\d{1,4}[-/. ]([A-Za-z]{3,9}|\d{1,2})[-/. ]\d{1,4}|[A-Za-z]{3,9}\s+\d{1,2},?\s+\d{4})([ T].*)?$") Then Return False
        Return Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, day)
    End Function

    ''' <summary>The value as a date (a text date, or a number of days from 1900-01-01); Nothing when it is none.</summary>
    Private Function AsDate(ByVal value As Object) As Date?
        If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
        If TypeOf value Is Long OrElse TypeOf value Is Double Then Return New Date(1900, 1, 1).AddDays(Convert.ToDouble(value))
        Dim day As Date
        If ParseDate(Store.Text(value), day) Then Return day
        Return Nothing
    End Function

    Private Function IsNull(ByVal value As Object) As Boolean
        Return value Is Nothing OrElse IsDBNull(value)
    End Function

    ''' <summary>Text compared as the server's collation does: without case, trailing spaces left out.</summary>
    Private Function CompareText(ByVal a As String, ByVal b As String) As Integer
        Return String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), CultureInfo.InvariantCulture, CompareOptions.IgnoreCase)
    End Function

    ''' <summary>A date column compared with any date literal as dates; with what is no date, as text.</summary>
    Private Function CompareDates(ByVal a As String, ByVal b As String) As Integer
        Dim x, y As Date
        If ParseDate(a, x) AndAlso ParseDate(b, y) Then Return Date.Compare(x, y)
        Return CompareText(a, b)
    End Function

    Private Sub Register(ByVal connection As SqliteConnection)
        connection.CreateCollation("TSQL", AddressOf CompareText)
        connection.CreateCollation("TSQLDATE", AddressOf CompareDates)
        connection.CreateFunction(Of Object)("getdate", Function() DateText(Date.Now))
        connection.CreateFunction(Of Object, Object)("len", Function(v) If(IsNull(v), CObj(DBNull.Value), CLng(Store.Text(v).TrimEnd(" "c).Length)))
        connection.CreateFunction(Of Object, Object, Object)("charindex", Function(find, s) CharIndex(find, s, 1L))
        connection.CreateFunction(Of Object, Object, Object, Object)("charindex", Function(find, s, start) CharIndex(find, s, start))
        connection.CreateFunction(Of Object, Object, Object)("tsql_left", Function(s, n) If(IsNull(s) OrElse IsNull(n), CObj(DBNull.Value), Left(Store.Text(s), Math.Max(0, CInt(Convert.ToDouble(n))))))
        connection.CreateFunction(Of Object, Object, Object)("tsql_right", Function(s, n) If(IsNull(s) OrElse IsNull(n), CObj(DBNull.Value), Right(Store.Text(s), Math.Max(0, CInt(Convert.ToDouble(n))))))
        connection.CreateFunction(Of Object, Object, Object, Object)("datediff", Function(part, a, b) SqlDateDiff(part, a, b))
        connection.CreateFunction(Of Object, Object, Object, Object)("dateadd", Function(part, n, d) SqlDateAdd(part, n, d))
        connection.CreateFunction(Of Object, Object, Object)("datepart", Function(part, d) SqlDatePart(part, d))
        connection.CreateFunction(Of Object, Object)("year", Function(d) SqlDatePart("year", d))
        connection.CreateFunction(Of Object, Object)("month", Function(d) SqlDatePart("month", d))
        connection.CreateFunction(Of Object, Object)("day", Function(d) SqlDatePart("day", d))
        connection.CreateFunction(Of Object, Object, Object)("tsql_convert", Function(type, v) ConvertTo(type, v, DBNull.Value))
        connection.CreateFunction(Of Object, Object, Object, Object)("tsql_convert", Function(type, v, style) ConvertTo(type, v, style))
        ' T-SQL's ISNUMERIC also answers 1 for some text that is not a plain number, such as a
        ' lone currency sign; here only text that Decimal.TryParse reads in the invariant culture
        ' with NumberStyles.Float counts, so '$' gives 0 and '1e3' gives 1.
        connection.CreateFunction(Of Object, Object)("isnumeric", Function(v) If(Not IsNull(v) AndAlso Decimal.TryParse(Store.Text(v), NumberStyles.Float, CultureInfo.InvariantCulture, New Decimal), 1L, 0L))
        connection.CreateFunction(Of Object)("concat", Function(args As Object()) String.Concat(args.Select(Function(a) If(IsNull(a), "", Store.Text(a)))))
        connection.CreateFunction(Of Object, Object)("space", Function(n) If(IsNull(n), CObj(DBNull.Value), New String(" "c, Math.Max(0, CInt(Convert.ToDouble(n))))))
        connection.CreateFunction(Of Object, Object, Object)("replicate", Function(s, n) If(IsNull(s) OrElse IsNull(n), CObj(DBNull.Value), String.Concat(Enumerable.Repeat(Store.Text(s), Math.Max(0, CInt(Convert.ToDouble(n)))))))
        connection.CreateFunction(Of Object, Object)("reverse", Function(s) If(IsNull(s), CObj(DBNull.Value), StrReverse(Store.Text(s))))
        connection.CreateFunction(Of Object, Object)("floor", Function(x) If(IsNull(x), CObj(DBNull.Value), Math.Floor(Convert.ToDouble(x, CultureInfo.InvariantCulture))))
        connection.CreateFunction(Of Object, Object)("ceiling", Function(x) If(IsNull(x), CObj(DBNull.Value), Math.Ceiling(Convert.ToDouble(x, CultureInfo.InvariantCulture))))
    End Sub

    Private Function CharIndex(ByVal find As Object, ByVal s As Object, ByVal start As Object) As Object
        If IsNull(find) OrElse IsNull(s) Then Return DBNull.Value
        Dim from As Integer = Math.Max(1, CInt(Convert.ToDouble(If(IsNull(start), 1L, start))))
        Dim text As String = Store.Text(s)
        If from > text.Length + 1 Then Return 0L
        Return CLng(text.IndexOf(Store.Text(find), from - 1, StringComparison.OrdinalIgnoreCase) + 1)
    End Function

    Private Function SqlDateDiff(ByVal part As Object, ByVal a As Object, ByVal b As Object) As Object
        Dim x As Date? = AsDate(a), y As Date? = AsDate(b)
        If Not x.HasValue OrElse Not y.HasValue Then Return DBNull.Value
        Dim p As Date = x.Value, q As Date = y.Value
        Select Case CStr(part).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return CLng(q.Year - p.Year)
            Case "quarter", "qq", "q" : Return CLng((q.Year - p.Year) * 4 + (q.Month - 1) \ 3 - (p.Month - 1) \ 3)
            Case "month", "mm", "m" : Return CLng((q.Year - p.Year) * 12 + q.Month - p.Month)
            Case "week", "wk", "ww" : Return CLng((q.Date.AddDays(-q.DayOfWeek) - p.Date.AddDays(-p.DayOfWeek)).TotalDays / 7)
            Case "hour", "hh" : Return CLng(Math.Floor((q - p.Date).TotalHours) - p.Hour)
            Case "minute", "mi", "n" : Return CLng(Math.Floor((New Date(q.Year, q.Month, q.Day, q.Hour, q.Minute, 0) - New Date(p.Year, p.Month, p.Day, p.Hour, p.Minute, 0)).TotalMinutes))
            Case "second", "ss", "s" : Return CLng(Math.Floor((New Date(q.Year, q.Month, q.Day, q.Hour, q.Minute, q.Second) - New Date(p.Year, p.Month, p.Day, p.Hour, p.Minute, p.Second)).TotalSeconds))
        End Select
        ' A date part that is not listed above, such as millisecond, falls through to a count of
        ' whole days, while T-SQL's DATEDIFF counts milliseconds for it; DATEDIFF(ms, ...) across
        ' two days yields 2 here.
        Return CLng((q.Date - p.Date).TotalDays)
    End Function

    Private Function SqlDateAdd(ByVal part As Object, ByVal n As Object, ByVal d As Object) As Object
        Dim x As Date? = AsDate(d)
        If Not x.HasValue OrElse IsNull(n) Then Return DBNull.Value
        Dim k As Integer = CInt(Math.Truncate(Convert.ToDouble(n, CultureInfo.InvariantCulture)))
        Select Case CStr(part).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return DateText(x.Value.AddYears(k))
            Case "quarter", "qq", "q" : Return DateText(x.Value.AddMonths(3 * k))
            Case "month", "mm", "m" : Return DateText(x.Value.AddMonths(k))
            Case "week", "wk", "ww" : Return DateText(x.Value.AddDays(7 * k))
            Case "hour", "hh" : Return DateText(x.Value.AddHours(k))
            Case "minute", "mi", "n" : Return DateText(x.Value.AddMinutes(k))
            Case "second", "ss", "s" : Return DateText(x.Value.AddSeconds(k))
        End Select
        Return DateText(x.Value.AddDays(k))
    End Function

    Private Function SqlDatePart(ByVal part As Object, ByVal d As Object) As Object
        Dim x As Date? = AsDate(d)
        If Not x.HasValue Then Return DBNull.Value
        Select Case CStr(part).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return CLng(x.Value.Year)
            Case "quarter", "qq", "q" : Return CLng((x.Value.Month - 1) \ 3 + 1)
            Case "month", "mm", "m" : Return CLng(x.Value.Month)
            Case "dayofyear", "dy", "y" : Return CLng(x.Value.DayOfYear)
            ' The weekday is fixed with Sunday as 1 and Saturday as 7, while T-SQL's
            ' DATEPART(weekday) follows the session's SET DATEFIRST, so a session that starts its
            ' week on Monday gets different numbers from the server.
            Case "weekday", "dw" : Return CLng(x.Value.DayOfWeek) + 1
            Case "hour", "hh" : Return CLng(x.Value.Hour)
            Case "minute", "mi", "n" : Return CLng(x.Value.Minute)
            Case "second", "ss", "s" : Return CLng(x.Value.Second)
        End Select
        ' A part that is not listed above, such as week or millisecond, yields the day of the
        ' month, while T-SQL's DATEPART gives the week number or the milliseconds for those parts.
        Return CLng(x.Value.Day)
    End Function

    ''' <summary>The date formats of CONVERT's styles.</summary>
    Private Function StyleFormat(ByVal style As Integer) As String
        Select Case style
            Case 1 : Return "MM/dd/yy"
            Case 101 : Return "MM/dd/yyyy"
            Case 2 : Return "yy.MM.dd"
            Case 102 : Return "yyyy.MM.dd"
            Case 3 : Return "dd/MM/yy"
            Case 103 : Return "dd/MM/yyyy"
            Case 4 : Return "dd.MM.yy"
            Case 104 : Return "dd.MM.yyyy"
            Case 5 : Return "dd-MM-yy"
            Case 105 : Return "dd-MM-yyyy"
            Case 6 : Return "dd MMM yy"
            Case 106 : Return "dd MMM yyyy"
            Case 7 : Return "MMM dd, yy"
            Case 107 : Return "MMM dd, yyyy"
            Case 8, 108 : Return "HH:mm:ss"
            Case 10 : Return "MM-dd-yy"
            Case 110 : Return "MM-dd-yyyy"
            Case 11 : Return "yy/MM/dd"
            Case 111 : Return "yyyy/MM/dd"
            Case 12 : Return "yyMMdd"
            Case 112 : Return "yyyyMMdd"
            Case 20, 120 : Return "yyyy-MM-dd HH:mm:ss"
            Case 21, 121 : Return "yyyy-MM-dd HH:mm:ss.fff"
            Case 22 : Return "MM/dd/yy hh:mm:ss tt"
            Case 23 : Return "yyyy-MM-dd"
            Case 126 : Return "yyyy-MM-ddTHH:mm:ss.fff"
        End Select
        Return "MMM d yyyy h:mmtt"
    End Function

    ''' <summary>CONVERT(type, value[, style]) and CAST(value AS type): dates (read in the style's form), text (a date written in the style's form, cut to its length), numbers and bits.</summary>
    Private Function ConvertTo(ByVal type As Object, ByVal value As Object, ByVal style As Object) As Object
        If IsNull(value) Then Return DBNull.Value
        Dim t As Match = Regex.Match(CStr(type).Trim().ToLowerInvariant(), "^(\w+)\s*(?:\(\s*(\w+)\s*(?:,\s*(\d+)\s*)?\))?")
        Dim size As Integer = If(t.Groups(2).Success AndAlso Char.IsDigit(t.Groups(2).Value(0)), CInt(t.Groups(2).Value), -1)
        Dim styleNo As Integer = If(IsNull(style), 0, CInt(Convert.ToDouble(style)))
        Dim text As String = Store.Text(value)
        Select Case t.Groups(1).Value
            Case "date", "datetime", "smalldatetime", "datetime2"
                Dim day As Date
                If TypeOf value Is String AndAlso styleNo <> 0 AndAlso Date.TryParseExact(text.Trim(), StyleFormat(styleNo), CultureInfo.InvariantCulture, DateTimeStyles.None, day) Then
                ElseIf AsDate(value).HasValue Then
                    day = AsDate(value).Value
                Else
                    Return DBNull.Value
                End If
                Return DateText(If(t.Groups(1).Value = "date", day.Date, day))
            Case "varchar", "nvarchar", "char", "nchar", "text", "ntext"
                Dim day As Date
                If TypeOf value Is String AndAlso s_DateText.IsMatch(text) AndAlso ParseDate(text, day) Then
                    text = day.ToString(StyleFormat(styleNo), CultureInfo.InvariantCulture)
                ElseIf TypeOf value Is Double Then
                    text = CDec(value).ToString(CultureInfo.InvariantCulture)
                End If
                ' A varchar or char with no length in CAST or CONVERT is cut to 30 characters by
                ' T-SQL; here size stays -1 and the text is never cut, so a long value comes back
                ' whole.
                Return If(size > 0 AndAlso text.Length > size, text.Substring(0, size), text)
            Case "int", "bigint", "smallint", "tinyint"
                Dim number As Decimal
                ' T-SQL refuses to convert text such as '12.5' to int and raises an error; here
                ' any text that parses as a decimal is truncated toward zero, so '12.5' gives 12
                ' and '-3.9' gives -3.
                If Decimal.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return CLng(Decimal.Truncate(number))
                Return DBNull.Value
            Case "decimal", "numeric", "money", "float", "real"
                Dim number As Decimal
                If Not Decimal.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return DBNull.Value
                If t.Groups(3).Success Then number = Math.Round(number, CInt(t.Groups(3).Value), MidpointRounding.AwayFromZero)
                ' decimal, numeric and money come back as a double, which SQLite then computes
                ' with in binary floating point, rather than the server's exact decimal; the
                ' rounding to the declared scale happens before the value becomes a double, so
                ' further arithmetic can still show binary fractions.
                Return CDbl(number)
            Case "bit"
                Return If(Regex.IsMatch(text, "^\s*(0|false)?\s*$", RegexOptions.IgnoreCase), 0L, 1L)
        End Select
        Return value
    End Function

End Module
