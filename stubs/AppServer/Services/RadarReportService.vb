' Stand-in for the application server's RadarReportService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarReport

Namespace Services

    Partial Public Class RadarReportService
        Implements IRadarReportService

        Public Function GetConnectionInfo() As String() Implements IRadarReportService.GetConnectionInfo
            ' Plain stand-in: the report database's connection details; no SQL Server runs here, so nothing answers there.
            Return New String() {"Data Source=localhost", "Initial Catalog=Fendaren", "User ID=report", "Password="}
        End Function

        Public Function GetProcSetting(ByVal cmbProcName As String) As dsClReportWizard.aaAAARptUserRptProcSettingDataTable Implements IRadarReportService.GetProcSetting
            Return Rows(New dsClReportWizard.aaAAARptUserRptProcSettingDataTable, "qProcName", cmbProcName)
        End Function

        ''' <summary>
        ''' Type 1 reads a table: the fields named (a|b|c, or * for all) of the rows whose key field
        ''' compares with the value given ("=" or "&lt;&gt;"; no key field: every row; a key field the table lacks: none), in the order named
        ''' by the last argument. A source that joins tables and type 2 (a database function) answer
        ''' an empty table.
        ''' </summary>
        Public Function GetDynamicReportData(ByVal QueryType As Integer, ByVal SourceName As String, ByVal FieldList As String, ByVal FilterField As String, ByVal FilterValue As String, ByVal FilterOperator As String, ByVal p7 As String, ByVal OrderBy As String) As DataTable Implements IRadarReportService.GetDynamicReportData
            Dim result As New DataTable("GetDynamicReportData")
            Dim source As String = If(SourceName, "").Trim()
            If QueryType <> 1 OrElse source = "" OrElse source.Contains(" ") Then Return result
            Dim store As DataTable = Table(source)
            Dim fields As New List(Of String)
            If String.IsNullOrEmpty(FieldList) OrElse FieldList.Trim() = "*" Then
                fields.AddRange(store.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            Else
                fields.AddRange(FieldList.Split("|"c).Select(Function(f) f.Trim()))
            End If
            For Each f In fields
                result.Columns.Add(f, If(store.Columns.Contains(f), store.Columns(f).DataType, GetType(String)))
            Next
            Dim rows As IEnumerable(Of DataRow) = store.Rows.Cast(Of DataRow)()
            If Not String.IsNullOrEmpty(FilterField) Then
                Dim notEqual As Boolean = (If(FilterOperator, "=").Trim() = "<>")
                rows = If(store.Columns.Contains(FilterField), rows.Where(Function(r) Same(r(FilterField), FilterValue) Xor notEqual).ToList(), New List(Of DataRow))
            End If
            For Each r In rows
                result.Rows.Add(fields.Select(Function(f) If(store.Columns.Contains(f), r(f), DBNull.Value)).ToArray())
            Next
            If Not String.IsNullOrEmpty(OrderBy) AndAlso result.Columns.Contains(OrderBy) Then
                result.DefaultView.Sort = OrderBy
                result = result.DefaultView.ToTable("GetDynamicReportData")
            End If
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetReportWizardRecord(ByVal v_sRepID As String) As dsSDFGeneral.aaAAARepWizSdfDataTable Implements IRadarReportService.GetReportWizardRecord
            Return Rows(New dsSDFGeneral.aaAAARepWizSdfDataTable, "qRepID", v_sRepID)
        End Function

        Public Function GetCollateParamSettingbyTaskID(ByVal v_iTaskID As Integer) As dsSDFGeneral._CollateParamSettingDataTable Implements IRadarReportService.GetCollateParamSettingbyTaskID
            Return Rows(New dsSDFGeneral._CollateParamSettingDataTable, "Task_ID", v_iTaskID)
        End Function

        ''' <summary>The reports of the collate task (Report_ID and the parameter mapping of each), in their order.</summary>
        Public Function GetCollateParambyTaskID(ByVal v_iTaskID As Integer) As dsSDFGeneral._CollateParamDataTable Implements IRadarReportService.GetCollateParambyTaskID
            Return RowsWhere(New dsSDFGeneral._CollateParamDataTable, Function(r) Matches(r, {"Task_ID", v_iTaskID}), "Sequence")
        End Function

        ''' <summary>
        ''' Saves one report of a collate task, as the collate screen sends each report tab: the task's
        ''' standard parameters, mail group and owner, and the report with its parameter mapping in the
        ''' tab's place (i). A new task ("New": task 0) is numbered next, unless the user saved one of
        ''' that name already in this save; a task edited ("Add") has its reports replaced from the first
        ''' tab on (j 0).
        ''' </summary>
        Public Sub CollateParamUpdateInsert(ByVal iTaskID As Integer, ByVal txtTaskName As String, ByVal sStandardParam As String, ByVal sType As String, ByVal sSubSearch As String, ByVal sDefValue As String, ByVal sCaption As String, ByVal cmbMailGroup As String, ByVal u_id As String, ByVal TabPage As String, ByVal sParam As String, ByVal i As Integer, ByVal Add As String, ByVal j As Integer, ByVal sOriTaskName As String) Implements IRadarReportService.CollateParamUpdateInsert
            Dim tasks As DataTable = Table("_CollateParamSetting")
            If Add <> "Add" Then
                Dim named As DataRow = tasks.Select().FirstOrDefault(Function(r) Same(r("TaskName"), txtTaskName) AndAlso Same(r("User_ID"), u_id))
                iTaskID = If(named IsNot Nothing, CInt(Val(Text(named("Task_ID")))), 1 + CInt(tasks.Select().Select(Function(r) Val(Text(r("Task_ID")))).DefaultIfEmpty(0).Max()))
            ElseIf j = 0 Then
                Delete("_CollateParam", "Task_ID", iTaskID)
            End If
            Upsert("_CollateParamSetting", 1, "Task_ID", iTaskID, "TaskName", txtTaskName, "Parameter", sStandardParam, "Type", sType, "SubSearchInfo", sSubSearch, "DefValue", sDefValue, "ArrCaption", sCaption, "MailGroup", cmbMailGroup, "User_ID", u_id)
            Delete("_CollateParam", "Task_ID", iTaskID, "Report_ID", TabPage)
            Insert("_CollateParam", "Task_ID", iTaskID, "Report_ID", TabPage, "Parameter", sParam, "Sequence", i)
        End Sub

        Public Function GetReportTemplateByName(ByVal v_sRptName As String) As dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable Implements IRadarReportService.GetReportTemplateByName
            Return Rows(New dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable, "vaRptName", v_sRptName)
        End Function

        Public Function SplitReportPreviewByKeyAndExport(ByVal sRptID As String, ByVal sParam As String, ByVal sParamVal As String, ByVal exportPath As String, ByVal exportFormat As String) As Integer Implements IRadarReportService.SplitReportPreviewByKeyAndExport
            ' Plain stand-in: the server's report engine renders and splits the reports, which is not here; none is exported.
            Return 0
        End Function

        Public Function GetCollateEmailByMailGroup(ByVal ov_sMailGrp As String) As dsSDFGeneral._RptMailListDataTable Implements IRadarReportService.GetCollateEmailByMailGroup
            Return Rows(New dsSDFGeneral._RptMailListDataTable, "MailGroup", ov_sMailGrp)
        End Function

        ' sMail is the name the group was loaded under; the group is stored again under its new name.
        Public Sub UpdateCollateEmail(ByVal txtMailGroup As String, ByVal txtDescription As String, ByVal sEmail As String, ByVal sMail As String, ByVal CmbType As String) Implements IRadarReportService.UpdateCollateEmail
            Delete("_RptMailList", "MailGroup", sMail)
            Insert("_RptMailList", "MailGroup", txtMailGroup, "vaDesc", txtDescription, "Email", sEmail, "sType", CmbType)
        End Sub

        Public Sub InsertCollateEmail(ByVal txtMailGroup As String, ByVal txtDescription As String, ByVal sEmail As String, ByVal CmbType As String) Implements IRadarReportService.InsertCollateEmail
            Insert("_RptMailList", "MailGroup", txtMailGroup, "vaDesc", txtDescription, "Email", sEmail, "sType", CmbType)
        End Sub

        Public Sub DeleteCollateEmail(ByVal txtMailGroup As String) Implements IRadarReportService.DeleteCollateEmail
            Delete("_RptMailList", "MailGroup", txtMailGroup)
        End Sub

        ''' <summary>
        ''' The report/object links sent: EDIT records those not yet listed, DELETE removes them, READ
        ''' answers the links of the report named (of that object too where one is named).
        ''' </summary>
        Public Sub ReportTrack(ByVal edit As String, ByRef dt As dsSDFGeneral.aaAAARptDataDependencyListDataTable) Implements IRadarReportService.ReportTrack
            Dim sent As DataRow() = dt.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToArray()
            Select Case UCase(edit)
                Case "EDIT"
                    For Each row As DataRow In sent
                        Upsert("aaAAARptDataDependencyList", 2, "qRptName", row("qRptName"), "sp_Name", row("sp_Name"))
                    Next
                Case "DELETE"
                    For Each row As DataRow In sent
                        Delete("aaAAARptDataDependencyList", "qRptName", row("qRptName"), "sp_Name", row("sp_Name"))
                    Next
                Case "READ"
                    Dim asked As DataRow = sent.FirstOrDefault()
                    dt = Rows(New dsSDFGeneral.aaAAARptDataDependencyListDataTable, "qRptName", If(asked Is Nothing, Nothing, asked("qRptName")), "sp_Name", If(asked Is Nothing OrElse Text(asked("sp_Name")) = "", Nothing, asked("sp_Name")))
            End Select
        End Sub

        ''' <summary>The users a report's rights are given to: each user's ID and name.</summary>
        Public Function GetUserList() As DataTable Implements IRadarReportService.GetUserList
            Dim result As New DataTable("GetUserList")
            result.Columns.Add("ID", GetType(String))
            result.Columns.Add("UserName", GetType(String))
            For Each row As DataRow In Table("_User").Select("", "U_ID")
                result.Rows.Add(Text(row("U_ID")), Trim(Text(row("FirstName")) & " " & Text(row("LastName"))))
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The users (IDs joined by |) who may edit and who may view the saved user report.</summary>
        Public Sub UserReportSecurityAssign(ByVal cmbRptName As String, ByVal sEditors As String, ByVal sViewers As String) Implements IRadarReportService.UserReportSecurityAssign
            If Table("aaAAARptWizardTemplateSave").Select().Any(Function(r) Same(r("vaRptName"), cmbRptName)) Then
                Upsert("aaAAARptWizardTemplateSave", 1, "vaRptName", cmbRptName, "EditorList", sEditors, "ViewerList", sViewers)
            End If
        End Sub

        ''' <summary>
        ''' The user-defined reports (the report wizard's saved templates) the signed-in user may edit ("EDIT": the
        ''' report's EditorList names him) or view (else its ViewerList), a report whose list names nobody yet
        ''' being open to all: name, title, report type and the type's description.
        ''' </summary>
        Public Function GetUserDefinedReportList(ByVal edit As String) As DataTable Implements IRadarReportService.GetUserDefinedReportList
            Dim result As New DataTable("GetUserDefinedReportList")
            For Each name As String In {"vaRptName", "vaRptTitle", "qRptType", "vaDesc"}
                result.Columns.Add(name, GetType(String))
            Next
            Dim listColumn As String = If(UCase(edit) = "EDIT", "EditorList", "ViewerList")
            For Each row As DataRow In Table("aaAAARptWizardTemplateSave").Rows
                Dim users As String = If(row.Table.Columns.Contains(listColumn), If(Text(row(listColumn)), ""), "")
                If users <> "" AndAlso Not users.Split("|"c).Any(Function(u) Same(u, SignIn.LastUser())) Then Continue For
                Dim rptType As Object = If(row.Table.Columns.Contains("qRptType"), row("qRptType"), DBNull.Value)
                result.Rows.Add(Text(row("vaRptName")), If(row.Table.Columns.Contains("vaRptTitle"), Text(row("vaRptTitle")), ""), Text(rptType), Desc("vaDesc", "aaAAARptTypeSDF", "qRptType", Text(rptType)))
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The layout the report designer saved is kept as the user report's file (read back by its name).</summary>
        Public Sub SaveUserDefinedRptFile(ByVal Name As String, ByVal sSQL As String) Implements IRadarReportService.SaveUserDefinedRptFile
            Upsert("aaAAARptWizardTemplateSave", 1, "vaRptName", Name, "File", sSQL)
        End Sub

        Public Function GetReportWizardTreeWithPermission(ByVal u_id As String) As dsClReportWizard._ReportWizardTreeDataTable Implements IRadarReportService.GetReportWizardTreeWithPermission
            Return PermittedTree(u_id)
        End Function

        ''' <summary>
        ''' The report tree the user may open: each report (AWT_AW_ID, the report's ID) that one of the user's roles is
        ''' allowed (_User_Role_ReportPermission), with the folders above it.
        ''' </summary>
        Private Shared Function PermittedTree(ByVal userId As String) As dsClReportWizard._ReportWizardTreeDataTable
            Dim roles As String() = Table("_User_UserRole").Select().Where(Function(r) Same(r("U_ID"), userId)).Select(Function(r) Text(r("qRoleID"))).ToArray()
            Dim allowed As DataRow() = Table("_User_Role_ReportPermission").Select().Where(Function(r) roles.Any(Function(role) Matches(r, {"qRoleID", role, "IsAllowed", True}))).ToArray()
            Dim tree As dsClReportWizard._ReportWizardTreeDataTable = Rows(New dsClReportWizard._ReportWizardTreeDataTable)
            Dim kept As New HashSet(Of Integer)
            For Each report As DataRow In tree.Select().Where(Function(r) Text(r("AWT_AW_ID")) <> "0" AndAlso allowed.Any(Function(a) Same(a("qRepID"), r("AWT_AW_ID"))))
                Dim node As DataRow = report
                While node IsNot Nothing AndAlso kept.Add(CInt(node("AWT_ID")))
                    node = tree.Select().FirstOrDefault(Function(r) CInt(r("AWT_ID")) = CInt(node("AWT_AWT_ID")))
                End While
            Next
            For Each row As DataRow In tree.Select()
                If Not kept.Contains(CInt(row("AWT_ID"))) Then tree.Rows.Remove(row)
            Next
            Return tree
        End Function

        ''' <summary>The support export jobs of this run, by job id (their workbooks are in the file store's SupportExport folder).</summary>
        Private Shared ReadOnly s_SupportJobs As New Dictionary(Of String, ExportSupportJobStatus)

        ''' <summary>
        ''' Writes the fund's support data for the period (ExportSupportData) as a workbook, a sheet per
        ''' table, at once: the job answers COMPLETED with the file's name, or FAILED with the reason.
        ''' </summary>
        Public Function StartExportSupportJob(ByVal v_sFundCode As String, ByVal v_dtLstValDate As Date, ByVal v_dtValDate As Date, ByVal g_CurrentCompanyID As String, ByVal sStartedBy As String) As ExportSupportJobStatus Implements IRadarReportService.StartExportSupportJob
            Dim status As New ExportSupportJobStatus With {.JobId = Guid.NewGuid().ToString("N")}
            Try
                If Find("qFundCode", "aaAAAFundSdf", "qFundCode", If(v_sFundCode, "")) Is Nothing Then Throw New ArgumentException("Fund '" & v_sFundCode & "' is not found.")
                Dim fileName As String = "SupportExport_" & v_sFundCode & "_" & v_dtValDate.ToString("yyyyMMdd") & "_" & status.JobId.Substring(0, 8) & ".xlsx"
                Using wb As New ClosedXML.Excel.XLWorkbook(), stream As New IO.MemoryStream()
                    For Each dt As DataTable In ExportSupportData(v_sFundCode, v_dtLstValDate, v_dtValDate, g_CurrentCompanyID).Tables
                        Dim ws = wb.AddWorksheet(dt.TableName)
                        For c As Integer = 0 To dt.Columns.Count - 1
                            ws.Cell(1, c + 1).Value = dt.Columns(c).ColumnName
                            For r As Integer = 0 To dt.Rows.Count - 1
                                ws.Cell(r + 2, c + 1).Value = If(Text(dt.Rows(r)(c)), "")
                            Next
                        Next
                    Next
                    wb.SaveAs(stream)
                    Files.Write("SupportExport", fileName, stream.ToArray())
                End Using
                status.Status = "COMPLETED"
                status.FileName = fileName
                status.Message = "Support export of " & v_sFundCode & " completed."
            Catch ex As Exception
                status.Status = "FAILED"
                status.ErrorMessage = ex.Message
            End Try
            SyncLock s_SupportJobs
                s_SupportJobs(status.JobId) = status
            End SyncLock
            Return status
        End Function

        Public Function GetExportSupportJobStatus(ByVal sJobId As String) As ExportSupportJobStatus Implements IRadarReportService.GetExportSupportJobStatus
            SyncLock s_SupportJobs
                If sJobId IsNot Nothing AndAlso s_SupportJobs.ContainsKey(sJobId) Then Return s_SupportJobs(sJobId)
            End SyncLock
            Return New ExportSupportJobStatus With {.JobId = sJobId, .Status = "FAILED", .ErrorMessage = "Support export job " & sJobId & " is not found."}
        End Function

        ''' <summary>Deletes the job's workbook and forgets the job.</summary>
        Public Sub CleanupExportSupportJobFile(ByVal jobId As String, ByVal g_CurrentCompanyID As String) Implements IRadarReportService.CleanupExportSupportJobFile
            SyncLock s_SupportJobs
                If jobId Is Nothing OrElse Not s_SupportJobs.ContainsKey(jobId) Then Return
                If Not String.IsNullOrEmpty(s_SupportJobs(jobId).FileName) Then Files.Remove("SupportExport", s_SupportJobs(jobId).FileName)
                s_SupportJobs.Remove(jobId)
            End SyncLock
        End Sub

        ''' <summary>
        ''' The fund's support data, a table per sheet the client names, in its order: the static of the
        ''' securities held or traded and of the fund, the positions on either date, the transactions
        ''' after the last valuation date up to the valuation date, the unit prices on either date, the
        ''' journals, NAV and settlements of the period, and the trial balance on either date.
        ''' </summary>
        Public Function ExportSupportData(ByVal v_sFundCode As String, ByVal v_dtLstValDate As Date, ByVal v_dtValDate As Date, ByVal g_CurrentCompanyID As String) As DataSet Implements IRadarReportService.ExportSupportData
            Dim onEither As Func(Of String, Func(Of DataRow, Boolean)) = Function(column) Function(r) Same(r("qFundCode"), v_sFundCode) AndAlso (InRange(r, column, v_dtValDate, v_dtValDate) OrElse InRange(r, column, v_dtLstValDate, v_dtLstValDate))
            Dim inPeriod As Func(Of String, Func(Of DataRow, Boolean)) = Function(column) Function(r) Same(r("qFundCode"), v_sFundCode) AndAlso InRange(r, column, v_dtLstValDate.AddDays(1), v_dtValDate)
            Dim master As DataTable = SupportTable("MasterHistory", "BoAAAPositionMstHst", onEither("HistoryDate"), "HistoryDate")
            Dim tran As DataTable = SupportTable("Transaction", "BoAAAPositionTrn", inPeriod("AccDate"), "AccDate")
            Dim stocks As New HashSet(Of String)(master.Rows.Cast(Of DataRow).Concat(tran.Rows.Cast(Of DataRow)).Select(Function(r) Text(r("qStockCode"))), StringComparer.OrdinalIgnoreCase)
            Dim result As New DataSet("ExportSupportData")
            result.Tables.Add(SupportTable("SecurityStatic", "aaAAASecuritySdf", Function(r) stocks.Contains(Text(r("qStockCode"))), "qStockCode"))
            result.Tables.Add(SupportTable("FundStatic", "aaAAAFundSdf", Function(r) Same(r("qFundCode"), v_sFundCode), ""))
            result.Tables.Add(master)
            result.Tables.Add(tran)
            result.Tables.Add(SupportTable("UnitPricing", "BoAAAUPricingTrn", onEither("qValDate"), "qValDate"))
            result.Tables.Add(SupportTable("Journal", "BoAAAManualJournalTrn", inPeriod("AccDate"), "AccDate"))
            result.Tables.Add(SupportTable("NAV", "BoAAANavTwrrHst", inPeriod("ValueDate"), "ValueDate"))
            result.Tables.Add(SupportTable("Settlement", "BoAAASettlementTrn", inPeriod("AccDate"), "AccDate"))
            result.Tables.Add(SupportTable("TB", "BoAAADailyTrialBalanceMst", onEither("TBDate"), "TBDate"))
            Return result
        End Function

        ''' <summary>The rows of the store's table that the condition accepts, in the sort column's order, under the sheet's name.</summary>
        Private Function SupportTable(ByVal sheet As String, ByVal tableName As String, ByVal condition As Func(Of DataRow, Boolean), ByVal sort As String) As DataTable
            Dim result As DataTable = RowsWhere(Table(tableName).Clone(), condition, sort)
            result.TableName = sheet
            Return result
        End Function

        ''' <summary>The reports (qRepID, RepDesc) that no report group of the tree holds (the tree's AWT_AW_ID keeps the report ID).</summary>
        Public Function GetUnGroupedReport() As dsSDFGeneral.paaAAARepWizSDFSelectUngroupReportIDDataTable Implements IRadarReportService.GetUnGroupedReport
            Dim result As New dsSDFGeneral.paaAAARepWizSDFSelectUngroupReportIDDataTable
            result.Columns.Add("qRepID")
            result.Columns.Add("RepDesc")
            Dim tree As DataTable = Table("_ReportWizardTree")
            Dim grouped As New HashSet(Of String)(tree.Rows.Cast(Of DataRow).Where(Function(r) tree.Columns.Contains("AWT_AW_ID")).Select(Function(r) r("AWT_AW_ID").ToString()), StringComparer.OrdinalIgnoreCase)
            For Each r As DataRow In Table("aaAAARepWizSdf").Rows
                If Not grouped.Contains(r("qRepID").ToString()) Then result.Rows.Add(r("qRepID"), r("RepDesc"))
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>Removes the group row and the member rows under it; False when no such group.</summary>
        Public Function RemoveReportGroup(ByVal iID As Integer) As Boolean Implements IRadarReportService.RemoveReportGroup
            Dim tree As DataTable = Table("_ReportWizardTree")
            Dim found As Boolean = tree.Rows.Cast(Of DataRow).Any(Function(r) Val(r("AWT_ID").ToString()) = iID)
            For Each r In tree.Rows.Cast(Of DataRow).Where(Function(x) Val(x("AWT_ID").ToString()) = iID OrElse Val(x("AWT_AWT_ID").ToString()) = iID).ToArray()
                tree.Rows.Remove(r)
            Next
            Return found
        End Function

        ''' <summary>
        ''' Stores the group row (AWT_ID 0: a new group, numbered next) and replaces its members by the
        ''' rows of dtList (AWT_AW_ID: the report ID, AWT_Title), each under the group's AWT_ID.
        ''' </summary>
        Public Sub SaveReportGroup(ByVal dtGroup As dsSDFGeneral._ReportWizardTreeDataTable, ByVal dtList As DataTable) Implements IRadarReportService.SaveReportGroup
            Dim tree As DataTable = Table("_ReportWizardTree")
            Dim nextId = Function() CInt(tree.Rows.Cast(Of DataRow).Select(Function(r) Val(r("AWT_ID").ToString())).DefaultIfEmpty(0).Max()) + 1
            Dim g As DataRow = dtGroup.Rows(0)
            Dim groupId As Integer = CInt(g("AWT_ID"))
            Dim stored As DataRow = tree.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) groupId > 0 AndAlso Val(r("AWT_ID").ToString()) = groupId)
            If stored Is Nothing Then
                groupId = nextId()
                stored = tree.NewRow()
                stored("AWT_ID") = groupId
                stored("AWT_AWT_ID") = g("AWT_AWT_ID")
                stored("AWT_AW_ID") = g("AWT_AW_ID")
                tree.Rows.Add(stored)
            End If
            stored("AWT_Title") = g("AWT_Title")
            stored("AWT_ToolTip") = g("AWT_ToolTip")
            stored("AWT_Icon") = g("AWT_Icon")
            For Each r In tree.Rows.Cast(Of DataRow).Where(Function(x) Val(x("AWT_AWT_ID").ToString()) = groupId).ToArray()
                tree.Rows.Remove(r)
            Next
            For Each m As DataRow In dtList.Rows
                If m.RowState = DataRowState.Deleted Then Continue For
                Dim added As DataRow = tree.NewRow()
                added("AWT_ID") = nextId()
                added("AWT_AWT_ID") = groupId
                added("AWT_AW_ID") = m("AWT_AW_ID")
                added("AWT_Title") = m("AWT_Title")
                added("AWT_ToolTip") = m("AWT_Title")
                added("AWT_Icon") = 1
                tree.Rows.Add(added)
            Next
            tree.AcceptChanges()
        End Sub

        Public Function GetRptDataDependencyList(ByVal Replace As String, ByVal SpName As String) As dsSDFGeneral.aaAAARptDataDependencyListDataTable Implements IRadarReportService.GetRptDataDependencyList
            Return Rows(New dsSDFGeneral.aaAAARptDataDependencyListDataTable, "qRptName", Replace, "sp_Name", SpName)
        End Function

        ''' <summary>
        ''' Stores the report type with its description, and the report tables it offers (TableName,
        ''' a|b|c) in place of those it offered before, one row each in aaAAARptTypeTableSDF.
        ''' </summary>
        Public Sub UpdateRptType(ByVal cmbRptType As String, ByVal txtRptTypeDesc As String, ByVal TableName As String) Implements IRadarReportService.UpdateRptType
            Upsert("aaAAARptTypeSDF", 1, "qRptType", cmbRptType, "vaDesc", txtRptTypeDesc)
            Delete("aaAAARptTypeTableSDF", "qRptType", cmbRptType)
            For Each name As String In If(TableName, "").Split("|"c)
                Insert("aaAAARptTypeTableSDF", "qRptType", cmbRptType, "TableName", name)
            Next
        End Sub

        ''' <summary>Removes the report type and the tables it offered.</summary>
        Public Sub DeleteRptType(ByVal cmbRptType As String) Implements IRadarReportService.DeleteRptType
            Delete("aaAAARptTypeSDF", "qRptType", cmbRptType)
            Delete("aaAAARptTypeTableSDF", "qRptType", cmbRptType)
        End Sub

        ''' <summary>The tables the report type offers, one row each: the type's Description and the TableName.</summary>
        Public Function GetReportType(ByVal cmbRptType As String) As DataTable Implements IRadarReportService.GetReportType
            Dim result As New DataTable("GetReportType")
            result.Columns.Add("Description", GetType(String))
            result.Columns.Add("TableName", GetType(String))
            For Each row As DataRow In Table("aaAAARptTypeTableSDF").Select().Where(Function(r) Matches(r, {"qRptType", cmbRptType}))
                result.Rows.Add(Desc("vaDesc", "aaAAARptTypeSDF", "qRptType", cmbRptType), Text(row("TableName")))
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' Saves the user report under its name (p1): report type, title, source table, the query
        ''' built on it and the fields shown (sValue, a|b|c); a new report has no editors or viewers yet.
        ''' </summary>
        Public Sub CreateRptTemplate(ByVal sRptName As String, ByVal sRptType As String, ByVal sRptTitle As String, ByVal sTableName As String, ByVal sProcedure As String, ByVal sNameOth As String, ByVal sValue As String, ByVal sValueOth As String, ByVal snRow As String, ByVal sqPrintSpecial As String, ByVal p11 As String) Implements IRadarReportService.CreateRptTemplate
            Upsert("aaAAARptWizardTemplateSave", 1, "vaRptName", sRptName, "qRptType", sRptType, "vaRptTitle", sRptTitle, "nvTableName", sTableName, "nvProcedure", sProcedure, "nvDisplay", sValue)
            Dim saved As DataRow = Table("aaAAARptWizardTemplateSave").Select().First(Function(r) Same(r("vaRptName"), sRptName))
            For Each column As String In {"EditorList", "ViewerList"}
                If Not saved.Table.Columns.Contains(column) OrElse IsDBNull(saved(column)) Then Upsert("aaAAARptWizardTemplateSave", 1, "vaRptName", sRptName, column, "")
            Next
        End Sub

        Public Sub DeleteRptTemplate(ByVal sRptName As String) Implements IRadarReportService.DeleteRptTemplate
            Delete("aaAAARptWizardTemplateSave", "vaRptName", sRptName)
        End Sub

        Public Sub SaveProcSetting(ByVal cmbProcName As String, ByVal CmbProcType As String, ByVal MemoQuery As String, ByVal str_Param As String, ByVal str_AutoValue As String, ByVal str_Path As String, ByVal str_Template As String, ByVal str_FileType As String, ByVal str_DefValue As String, ByVal str_CaptionValue As String) Implements IRadarReportService.SaveProcSetting
            Upsert("aaAAARptUserRptProcSetting", 1, "qProcName", cmbProcName, "Type", CmbProcType, "vaExternalLink", MemoQuery, "Param", str_Param, "AutoValue", str_AutoValue, "TemplatePath", str_Path, "Template", str_Template, "FileType", str_FileType, "DefValue", str_DefValue, "CaptionValue", str_CaptionValue)
        End Sub

        Public Sub DeleteProcSetting(ByVal cmbProcName As String) Implements IRadarReportService.DeleteProcSetting
            Delete("aaAAARptUserRptProcSetting", "qProcName", cmbProcName)
        End Sub

        ' Keeps a user-defined report's parameters on its template: the list (name,caption|...),
        ' the look-up tags, the control types and the default values, each "|"-separated.
        Public Sub UserReportParamTag(ByVal cmbRptName As String, ByVal ParamList As String, ByVal ParamTag As String, ByVal ParamControl As String, ByVal ParamDefVal As String) Implements IRadarReportService.UserReportParamTag
            Upsert("aaAAARptWizardTemplateSave", 1, "vaRptName", cmbRptName, "UDParamList", ParamList, "UDParamTag", ParamTag, "UDParamControl", ParamControl, "UDParamDefVal", ParamDefVal)
        End Sub

        Public Sub InsertReportWizardRecord(ByVal sRptID As String, ByVal sRptDescription As String, ByVal sCaption As String, ByVal sCtlType As String, ByVal sDefValue As String, ByVal sParamName As String, ByVal sRptPath As String, ByVal sSubSearch As String, ByVal sParamVisible As String, ByVal KeyInDate As Date, ByVal u_id As String) Implements IRadarReportService.InsertReportWizardRecord
            Upsert("aaAAARepWizSdf", 1, "qRepID", sRptID, "RepDesc", sRptDescription, "ArrCaption", sCaption, "ArrCtlType", sCtlType, "ArrDefValue", sDefValue, "ArrParamName", sParamName, "RptPath", sRptPath, "SubSearchInfo", sSubSearch, "Visible", sParamVisible, "KeyInDate", KeyInDate, "KeyInBy", u_id)
        End Sub

        ''' <summary>Keeps one table (query) of a layout report: its name, query text and type (D data, L look-up); saved again it is replaced.</summary>
        Public Sub InsertReportTableRecord(ByVal sRptID As String, ByVal sArrayParamName As String, ByVal sArrayCaption As String, ByVal sArraySubSearch As String, ByVal KeyInDate As Date, ByVal u_id As String) Implements IRadarReportService.InsertReportTableRecord
            Upsert("aaAAARptQuerySdf", 2, "qRepID", sRptID, "TableName", sArrayParamName, "Query", sArrayCaption, "Type", sArraySubSearch, "KeyInDate", KeyInDate, "KeyInBy", u_id)
        End Sub

        ''' <summary>The report's tables (queries): report ID, table name, query and type, in that order, as the wizard reads them.</summary>
        Public Function GetaaAAARptQuerySdfByRepID(ByVal dxDefault As String) As DataTable Implements IRadarReportService.GetaaAAARptQuerySdfByRepID
            Dim result As New DataTable("aaAAARptQuerySdf")
            For Each name As String In {"qRepID", "TableName", "Query", "Type"}
                result.Columns.Add(name, GetType(String))
            Next
            Return RowsWhere(result, Function(r) Matches(r, {"qRepID", If(dxDefault, "")}))
        End Function

        Public Sub DeleteReportWizardRecord(ByVal CmbRptID As String) Implements IRadarReportService.DeleteReportWizardRecord
            Delete("aaAAARepWizSdf", "qRepID", CmbRptID)
        End Sub

        Public Sub DeleteReportTableRecord(ByVal CmbRptID As String) Implements IRadarReportService.DeleteReportTableRecord
            Delete("aaAAARptQuerySdf", "qRepID", CmbRptID)
        End Sub


        Public Function GenerateDailySchedulerReport(ByVal cmbExportType As String, ByVal dtpStartdate As String, ByVal v_sErr As String) As Boolean Implements IRadarReportService.GenerateDailySchedulerReport
            ' Plain stand-in: the scheduled reports are rendered by the server's report engine, which is not here. The run
            ' is logged as ImportTranXML logs an import.
            Store.Insert("aaAAAAuditLog", "ActionType", "EXPORT", "TableName", "DAILYSCHEDULER", "StatementValues", dtpStartdate, "Module", "REPORT", "ActionDate", Date.Now)
            Return True
        End Function

        Public Function GetDxReportTreeListWithPermission(ByVal u_id As String) As dsClReportWizard._ReportWizardTreeDataTable Implements IRadarReportService.GetDxReportTreeListWithPermission
            Return PermittedTree(u_id)
        End Function

        Public Function GetReportPathByRepID(ByVal crRSBrokerConfirmationAllTran As String) As String Implements IRadarReportService.GetReportPathByRepID
            ' The report's file as the report wizard's record of that ID names it, in the company's report
            ' folder (the setting CrystalReportPath, joined as the client joins it).
            Dim file As String = Find("RptPath", "aaAAARepWizSdf", "qRepID", crRSBrokerConfirmationAllTran)
            Return If(file Is Nothing, "", Setting("CrystalReportPath") & file)
        End Function

    End Class

End Namespace
