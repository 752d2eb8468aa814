' Stand-in for the application server's CommonService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Common

Namespace Services

    Partial Public Class CommonService
        Implements ICommonService

        Public Function GetAuditLogLastAladdinExportPOS(ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastAladdinExportPOS
            ' The latest entry GenerateAladdinDailyPositionFile wrote.
            Return RowsSorted(New dsSDFGeneral.aaAAAAuditLogDataTable, "ActionDate DESC", "Module", "ALADDIN")
        End Function

        ''' <summary>Writes the positions held on the date (fund, stock, units; traded by then and not matured before it)
        ''' to POS_yyyyMMdd.csv in the server's Aladdin folder under the temp folder, and logs the export.</summary>
        Public Function GenerateAladdinDailyPositionFile(ByVal DtBizDate As Date, ByVal p2 As String) As Boolean Implements ICommonService.GenerateAladdinDailyPositionFile
            Dim held As DataTable = Rows(Store.Table("BoAAAPositionMstHst").Clone())
            Dim lines As New List(Of String) From {"FundCode,StockCode,Units"}
            For Each row As DataRow In held.Rows
                If IsDBNull(row("TradeDate")) OrElse CDate(row("TradeDate")).Date > DtBizDate.Date Then Continue For
                If Not IsDBNull(row("MaturityDate")) AndAlso CDate(row("MaturityDate")).Date < DtBizDate.Date Then Continue For
                lines.Add(String.Join(",", row("qFundCode"), row("qStockCode"), row("UnitFaceValue")))
            Next
            Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ObreRo-AppServer", "Aladdin")
            IO.Directory.CreateDirectory(folder)
            Dim file As String = IO.Path.Combine(folder, "POS_" & DtBizDate.ToString("yyyyMMdd") & ".csv")
            IO.File.WriteAllLines(file, lines)
            Store.Insert("aaAAAAuditLog", "ActionType", "EXPORT", "TableName", "POS", "StatementValues", file, "Module", "ALADDIN", "ActionDate", Date.Now)
            Return True
        End Function

        Public Function GetAuditLogLastBloombergImport(ByVal CSH As String, ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastBloombergImport
            ' The latest entry logged for the Bloomberg import of that kind (CSH, BND, EQT ...).
            Return RowsSorted(New dsSDFGeneral.aaAAAAuditLogDataTable, "ActionDate DESC", "Module", "BLOOMBERG", "TableName", CSH)
        End Function

        Public Sub ImportTranXML(ByVal CSH As String, ByVal DtBizDate As Date, ByVal errorMessage As String) Implements ICommonService.ImportTranXML
            ' Plain stand-in: the transactions come from the Bloomberg feed's XML files, which are not here. The import is
            ' logged as the screen reads it back (the last import of that kind, for the overwrite question).
            Store.Insert("aaAAAAuditLog", "ActionType", "IMPORT", "TableName", CSH, "StatementValues", Text(DtBizDate), "Module", "BLOOMBERG", "ActionDate", Date.Now)
        End Sub

        Public Function GenerateBPAM_IncFile(ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateBPAM_IncFile
            Return False
        End Function

        Public Function GenerateNAV_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateNAV_IncFile
            Return False
        End Function

        Public Function GenerateINJWTD_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateINJWTD_IncFile
            Return False
        End Function

        Public Function GenerateConsolidatedEFMFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateConsolidatedEFMFile
            Return False
        End Function

        Public Function GetFoIntBloombergAIMTrnByDate(ByVal DtBizDate As Date) As DsProGenFo.FoIntBloombergAIMTrnDataTable Implements ICommonService.GetFoIntBloombergAIMTrnByDate
            Return Rows(New DsProGenFo.FoIntBloombergAIMTrnDataTable)
        End Function

        Public Function RunQuery(Optional ByVal strSQL As String = "") As DataSet Implements ICommonService.RunQuery
            ' A plain SELECT of columns of one stored table (no TOP, ORDER BY or GROUP BY) gives one table of the selected columns.
            Dim query As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(strSQL, ""), "^\s*select\s+(?!top\s|distinct\s)([\w\[\]=.]+(?:\s*,\s*[\w\[\]=.]+)*)\s+from\s+\[?(\w+)\]?(?:\s+where\s+((?:(?!\border\s+by\b|\bgroup\s+by\b).)+))?\s*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
            Dim result As New DataSet("RunQuery")
            If query.Success Then
                Dim selected As DataTable = Store.LookUp(New DataTable(query.Groups(2).Value), query.Groups(1).Value.Replace(","c, "|"c), query.Groups(2).Value, "", query.Groups(3).Value, "", "")
                ' A selected column the stored table does not keep comes back empty, as text.
                For Each name As String In query.Groups(1).Value.Split(","c).Select(Function(c) c.Split("="c)(0).Trim().Trim("["c, "]"c))
                    If name <> "" AndAlso name <> "*" AndAlso Not selected.Columns.Contains(name) Then selected.Columns.Add(name, GetType(String))
                Next
                result.Tables.Add(selected)
            Else
                ' A SELECT of fields computed per row (named with AS) or of * from one stored table.
                Dim computed As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(strSQL, ""), "^\s*select\s+(?!top\s|distinct\s)(.+?)\s+from\s+(?:dbo\.)?\[?(\w+)\]?(?:\s+where\s+((?:(?!\bjoin\b|\border\s+by\b|\bgroup\s+by\b|\bselect\b).)+))?\s*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
                ' (a function not listed there gives no table, as before)
                Try
                    If computed.Success Then result.Tables.Add(ComputedSelect(computed.Groups(1).Value, computed.Groups(2).Value, computed.Groups(3).Value))
                Catch ex As NotSupportedException
                End Try
                ' SELECT TOP n of columns of one stored table, in the order asked: the first n rows.
                Dim topRows As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(strSQL, ""), "^\s*select\s+top\s+(\d+)\s+([\w\[\]]+(?:\s*,\s*[\w\[\]]+)*)\s+from\s+(?:dbo\.)?\[?(\w+)\]?(?:\s+where\s+((?:(?!\border\s+by\b).)+))?(?:\s+order\s+by\s+([\w\s,]+))?\s*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
                If topRows.Success Then
                    Dim view As New DataView(ComputedSelect("*", topRows.Groups(3).Value, topRows.Groups(4).Value))
                    Dim names As String() = topRows.Groups(2).Value.Split(","c).Select(Function(c) c.Trim().Trim("["c, "]"c)).ToArray()
                    For Each name As String In names.Concat(topRows.Groups(5).Value.Split(","c).Select(Function(c) c.Trim().Split(" "c)(0))).Where(Function(n) n <> "")
                        If Not view.Table.Columns.Contains(name) Then view.Table.Columns.Add(name, GetType(String))
                    Next
                    If topRows.Groups(5).Success Then view.Sort = topRows.Groups(5).Value
                    Dim selected As DataTable = view.ToTable(view.Table.TableName, False, names)
                    For i As Integer = selected.Rows.Count - 1 To CInt(topRows.Groups(1).Value) Step -1
                        selected.Rows.RemoveAt(i)
                    Next
                    result.Tables.Add(selected)
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' The rows of the table that the condition keeps (a bit column compared with 1 or 0 reads as
        ''' true or false), with each field of the list worked out per row: a column, a 'text', a
        ''' number, a + b (text joined; NULL if either is), CONVERT(VARCHAR(n), date, style) (style 22
        ''' mm/dd/yy hh:mi:ss AM, 101 mm/dd/yyyy), DATEDIFF(Day, a, b), GETDATE(); "field AS [Name]" names it.
        ''' </summary>
        Private Shared Function ComputedSelect(ByVal fieldList As String, ByVal tableName As String, ByVal condition As String) As DataTable
            Dim stored As DataTable = Store.Table(tableName)
            ' The store keeps no column types: a column that a service reference's typed table of that
            ' name declares (a logo as bytes) comes back in that type.
            Dim shaped As New DataTable(tableName)
            Dim typed As Type = GetType(FendarenServiceRef.FendarenServices).Assembly.GetTypes().FirstOrDefault(Function(t) GetType(DataTable).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.ContainsGenericParameters AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing AndAlso String.Equals(t.Name, tableName & "DataTable", StringComparison.OrdinalIgnoreCase))
            If typed IsNot Nothing Then
                For Each column As DataColumn In CType(Activator.CreateInstance(typed), DataTable).Columns
                    If stored.Columns.Contains(column.ColumnName) Then shaped.Columns.Add(column.ColumnName, column.DataType)
                Next
            End If
            condition = System.Text.RegularExpressions.Regex.Replace(If(condition, ""), "\b(\w+)\s*=\s*([01])\b", Function(m)
                                                                                                                   Dim name As String = m.Groups(1).Value
                                                                                                                   If Not stored.Columns.Contains(name) OrElse Not (stored.Columns(name).DataType Is GetType(Boolean) OrElse (shaped.Columns.Contains(name) AndAlso shaped.Columns(name).DataType Is GetType(Boolean))) Then Return m.Value
                                                                                                                   Dim word As String = If(m.Groups(2).Value = "1", "true", "false")
                                                                                                                   Return name & " = " & If(stored.Columns(name).DataType Is GetType(Boolean), word, "'" & word & "'")
                                                                                                               End Function)
            Dim source As DataTable = Store.LookUp(shaped, "*", tableName, "", condition, "", "")
            If fieldList.Trim() = "*" Then Return source
            Dim fields As List(Of String) = TopLevel(fieldList, ","c)
            Dim naming As String = "\s+as\s+(\[[^\]]*\]|\w+)\s*$"
            Dim values As New List(Of Object())
            For Each row As DataRow In source.Rows
                values.Add(fields.Select(Function(f) Evaluate(System.Text.RegularExpressions.Regex.Replace(f, naming, "", System.Text.RegularExpressions.RegexOptions.IgnoreCase), row)).ToArray())
            Next
            Dim result As New DataTable(tableName)
            For i As Integer = 0 To fields.Count - 1
                Dim named As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(fields(i), naming, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                Dim name As String = If(named.Success, named.Groups(1).Value, System.Text.RegularExpressions.Regex.Replace(fields(i).Trim(), "^[A-Za-z]\.", "")).Trim("["c, "]"c)
                Dim column As Integer = i
                Dim first As Object = values.Select(Function(v) v(column)).FirstOrDefault(Function(v) Not IsDBNull(v))
                result.Columns.Add(name, If(first Is Nothing, GetType(String), first.GetType()))
            Next
            For Each v In values
                result.Rows.Add(v)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The parts of the text between the separators that stand outside brackets and quotes.</summary>
        Private Shared Function TopLevel(ByVal text As String, ByVal separator As Char) As List(Of String)
            Dim parts As New List(Of String)
            Dim depth As Integer = 0, quoted As Boolean = False, start As Integer = 0
            For i As Integer = 0 To text.Length - 1
                Dim c As Char = text(i)
                If c = "'"c Then quoted = Not quoted
                If quoted Then Continue For
                If c = "("c OrElse c = "["c Then depth += 1
                If c = ")"c OrElse c = "]"c Then depth -= 1
                If c = separator AndAlso depth = 0 Then
                    parts.Add(text.Substring(start, i - start))
                    start = i + 1
                End If
            Next
            parts.Add(text.Substring(start))
            Return parts
        End Function

        ''' <summary>One field of a computed SELECT for the row (see ComputedSelect).</summary>
        Private Shared Function Evaluate(ByVal expression As String, ByVal row As DataRow) As Object
            Dim e As String = expression.Trim()
            Dim added As List(Of String) = TopLevel(e, "+"c)
            If added.Count > 1 Then
                Dim joined As New System.Text.StringBuilder()
                For Each part As String In added
                    Dim value As Object = Evaluate(part, row)
                    If IsDBNull(value) Then Return DBNull.Value
                    joined.Append(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                Next
                Return joined.ToString()
            End If
            ' a whole in brackets: "(a + b)"
            If e.StartsWith("(") AndAlso e.EndsWith(")") AndAlso TopLevel(e.Substring(1, e.Length - 2), "("c).Count = 1 Then Return Evaluate(e.Substring(1, e.Length - 2), row)
            If e.Length >= 2 AndAlso e.StartsWith("'") AndAlso e.EndsWith("'") Then Return e.Substring(1, e.Length - 2).Replace("''", "'")
            Dim number As Decimal
            If Decimal.TryParse(e, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, number) Then Return number
            Dim called As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(e, "^(\w+)\s*\((.*)\)$", System.Text.RegularExpressions.RegexOptions.Singleline)
            If called.Success Then
                Dim args As List(Of String) = TopLevel(called.Groups(2).Value, ","c)
                Select Case called.Groups(1).Value.ToUpperInvariant()
                    Case "GETDATE"
                        Return Date.Now
                    Case "DATEDIFF"
                        Dim fromDate As Object = Evaluate(args(1), row), toDate As Object = Evaluate(args(2), row)
                        If IsDBNull(fromDate) OrElse IsDBNull(toDate) Then Return DBNull.Value
                        Return CInt((CDate(toDate).Date - CDate(fromDate).Date).TotalDays)
                    Case "CONVERT"
                        Dim value As Object = Evaluate(args(1), row)
                        If IsDBNull(value) Then Return DBNull.Value
                        Dim text As String = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
                        If TypeOf value Is Date AndAlso args.Count > 2 Then
                            Select Case args(2).Trim()
                                Case "22" : text = CDate(value).ToString("MM/dd/yy hh:mm:ss tt", Globalization.CultureInfo.InvariantCulture)
                                Case "101" : text = CDate(value).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
                            End Select
                        End If
                        Dim size As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(args(0), "\((\d+)\)")
                        If size.Success AndAlso text.Length > CInt(size.Groups(1).Value) Then text = text.Substring(0, CInt(size.Groups(1).Value))
                        Return text
                End Select
                Throw New NotSupportedException(called.Groups(1).Value)
            End If
            Dim columnName As String = System.Text.RegularExpressions.Regex.Replace(e, "^[A-Za-z]\.", "").Trim("["c, "]"c)
            Return If(row.Table.Columns.Contains(columnName), row(columnName), DBNull.Value)
        End Function

        Public Sub GenerateCyberbosDebitCreditNote(ByVal variable_bizDate As Date) Implements ICommonService.GenerateCyberbosDebitCreditNote
            ' Plain stand-in: the debit and credit notes are files the server writes for the outside CyberBOS system.
        End Sub

        Public Sub RunAction(ByVal SQLAction As String, ByVal Error_ As String) Implements ICommonService.RunAction
        End Sub

        Public Function GetAuditLogLastCyberBOS(ByVal GetBoBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastCyberBOS
            ' The latest entry AuditLogManual wrote for the CyberBOS import.
            Return RowsSorted(New dsSDFGeneral.aaAAAAuditLogDataTable, "ActionDate DESC", "Module", "CYBERBOS")
        End Function

        Public Sub AddProcessLog(ByVal sodeod As String, ByVal p2 As Integer, ByVal CmbCycle As String, ByVal p4 As String) Implements ICommonService.AddProcessLog
            ' The process step logged (its process, status and description) where the audit log lists it.
            Store.Insert("aaAAAAuditLog", "ActionType", "PROCESS", "TableName", sodeod, "StatementValues", CmbCycle, "Module", p4, "ActionDate", Date.Now)
        End Sub

        Public Sub AuditLogManual(ByVal insert As String, ByVal p2 As String, ByVal p3 As String, ByVal cyberbos As String, ByVal u_id As String, ByVal GetIPAddress As String) Implements ICommonService.AuditLogManual
            Store.Insert("aaAAAAuditLog", "ActionType", insert, "TableName", p2, "StatementValues", p3, "Module", cyberbos, "U_ID", u_id, "IP_Address", GetIPAddress, "ActionDate", Date.Now)
        End Sub

        Public Function ExecuteSP(ByVal spName As String, ByVal paramList As String()) As DataSet Implements ICommonService.ExecuteSP
            Return New DataSet
        End Function

        Public Sub ImportXenosCycle1() Implements ICommonService.ImportXenosCycle1
            ' Plain stand-in: the cycle 1 batch files come from the outside Xenos system, which is not here.
        End Sub

        Public Sub ImportXenosStatic(ByVal p1 As Boolean) Implements ICommonService.ImportXenosStatic
            ' Plain stand-in: the static data files come from the outside Xenos system, which is not here.
        End Sub

        Public Sub ImportXenosCycle2() Implements ICommonService.ImportXenosCycle2
            ' Plain stand-in: the cycle 2 batch files come from the outside Xenos system, which is not here.
        End Sub

    End Class

End Namespace
