' Stand-in for the application server's CommonService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Common

Namespace Services

    Partial Public Class CommonService
        Implements ICommonService

        Public Function GetAuditLogLastAladdinExportPOS(ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastAladdinExportPOS
            ' The latest entry GenerateAladdinDailyPositionFile wrote for the positions of that business date (its file, POS_yyyyMMdd.csv).
            Dim fileName As String = "POS_" & DtBizDate.ToString("yyyyMMdd") & ".csv"
            Return RowsWhere(New dsSDFGeneral.aaAAAAuditLogDataTable, Function(r) Matches(r, {"Module", "ALADDIN", "TableName", "POS"}) AndAlso IO.Path.GetFileName(If(Text(r("StatementValues")), "")) = fileName, "ActionDate DESC")
        End Function

        ''' <summary>Writes the positions held on the date (fund, stock, units; traded by then and not matured before it)
        ''' to POS_yyyyMMdd.csv in the server's Aladdin folder under the temp folder, and logs the export.</summary>
        Public Function GenerateAladdinDailyPositionFile(ByVal DtBizDate As Date, ByVal Msg As String) As Boolean Implements ICommonService.GenerateAladdinDailyPositionFile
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
            LogBloombergRun("IMPORT", CSH, DtBizDate)
        End Sub

        ''' <summary>Logs a Bloomberg AIM import or export of that kind as the screen reads its last run back (and answers True).</summary>
        Private Function LogBloombergRun(ByVal actionType As String, ByVal kind As String, ByVal bizDate As Date) As Boolean
            Store.Insert("aaAAAAuditLog", "ActionType", actionType, "TableName", kind, "StatementValues", Text(bizDate), "Module", "BLOOMBERG", "ActionDate", Date.Now)
            Return True
        End Function

        Public Function GenerateBPAM_IncFile(ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateBPAM_IncFile
            ' Plain stand-in: the bond price file is written for the outside Bloomberg AIM system, which is not here.
            ' The export is logged as the screen reads its last run back (it takes no business date: the day's).
            Return LogBloombergRun("EXPORT", "BPAM", Date.Today)
        End Function

        Public Function GenerateNAV_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateNAV_IncFile
            ' Plain stand-in: the fund value file is written for the outside Bloomberg AIM system; the export is logged.
            Return LogBloombergRun("EXPORT", "NAV", DtBizDate)
        End Function

        Public Function GenerateINJWTD_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateINJWTD_IncFile
            ' Plain stand-in: the injection and withdrawal file is written for the outside Bloomberg AIM system; the export is logged.
            Return LogBloombergRun("EXPORT", "INJWTD", DtBizDate)
        End Function

        Public Function GenerateConsolidatedEFMFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateConsolidatedEFMFile
            ' Plain stand-in: the consolidated EFM trade file is written for the outside Bloomberg AIM system; the export is logged.
            Return LogBloombergRun("EXPORT", "EFM", DtBizDate)
        End Function

        Public Function GetFoIntBloombergAIMTrnByDate(ByVal DtBizDate As Date) As DsProGenFo.FoIntBloombergAIMTrnDataTable Implements ICommonService.GetFoIntBloombergAIMTrnByDate
            ' The Bloomberg AIM trades uploaded on that day, as the import log lists them.
            Dim result As DsProGenFo.FoIntBloombergAIMTrnDataTable = ListRows(New DsProGenFo.FoIntBloombergAIMTrnDataTable)
            For Each row As DataRow In result.Select()
                If Not InRange(row, "UploadTime", DtBizDate, DtBizDate) Then result.Rows.Remove(row)
            Next
            Return result
        End Function

        Public Function RunQuery(Optional ByVal strSQL As String = "") As DataSet Implements ICommonService.RunQuery
            ' The statement runs in the SQL engine over the store's tables; a change it makes is stored.
            Return SqlEngine.Run(strSQL)
        End Function

        Public Sub GenerateCyberbosDebitCreditNote(ByVal variable_bizDate As Date) Implements ICommonService.GenerateCyberbosDebitCreditNote
            ' Plain stand-in: the debit and credit notes are files the server writes for the outside CyberBOS system.
        End Sub

        Public Sub RunAction(ByVal SQLAction As String, ByVal Error_ As String) Implements ICommonService.RunAction
            ' The INSERT, UPDATE or DELETE runs in the SQL engine and its change goes into the store.
            SqlEngine.Run(SQLAction)
        End Sub

        Public Function GetAuditLogLastCyberBOS(ByVal GetBoBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastCyberBOS
            ' The latest entry AuditLogManual wrote for the CyberBOS import on that business date.
            Return RowsWhere(New dsSDFGeneral.aaAAAAuditLogDataTable, Function(r) Matches(r, {"Module", "CYBERBOS"}) AndAlso InRange(r, "ActionDate", GetBoBizDate, GetBoBizDate), "ActionDate DESC")
        End Function

        Public Sub AddProcessLog(ByVal sodeod As String, ByVal p2 As Integer, ByVal CmbCycle As String, ByVal ModuleName As String) Implements ICommonService.AddProcessLog
            ' The process step logged (its process, status and description) where the audit log lists it.
            Store.Insert("aaAAAAuditLog", "ActionType", "PROCESS", "TableName", sodeod, "StatementValues", CmbCycle, "Module", ModuleName, "ActionDate", Date.Now)
        End Sub

        Public Sub AuditLogManual(ByVal insert As String, ByVal TableName As String, ByVal StatementValues As String, ByVal cyberbos As String, ByVal u_id As String, ByVal GetIPAddress As String) Implements ICommonService.AuditLogManual
            Store.Insert("aaAAAAuditLog", "ActionType", insert, "TableName", TableName, "StatementValues", StatementValues, "Module", cyberbos, "U_ID", u_id, "IP_Address", GetIPAddress, "ActionDate", Date.Now)
        End Sub

        Public Function ExecuteSP(ByVal spName As String, ByVal paramList As String()) As DataSet Implements ICommonService.ExecuteSP
            ' Only the paging procedure is here (the server's other procedures are not): its parameters
            ' come as "name|type|value", and it gives the fields of the table's rows meeting the
            ' condition, page N of 3000 rows.
            If Not String.Equals(If(spName, "").Trim(), "sp_QueryResultSetPaging", StringComparison.OrdinalIgnoreCase) Then Return New DataSet
            Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each parameter As String In If(paramList, New String() {})
                Dim parts As String() = parameter.Split({"|"c}, 3)
                If parts.Length = 3 Then values(parts(0).Trim()) = parts(2)
            Next
            Dim value As Func(Of String, String) = Function(name) If(values.ContainsKey(name), values(name), "")
            Return SqlEngine.Page(value("@tableName"), If(value("@fields").Trim() = "", "*", value("@fields")), value("@sqlCondition"), CInt(Val(value("@page"))))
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
