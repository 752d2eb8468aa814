' Stand-in for the RadarReportService client of the RS_RadarReport service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarReport

    Partial Public Class RadarReportServiceClient
        Inherits ClientBase(Of IRadarReportService)
        Implements IRadarReportService

        ''' <summary>
        ''' The only constructor takes the binding and endpoint address explicitly, so no
        ''' configuration lookup happens here. ClientBase builds the channel from them, and every
        ''' call below goes through that one Channel. If the channel faults, the client enters the
        ''' Faulted state and a new client must be created.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each synchronous member forwards its arguments in the same order to Channel and returns
        ''' whatever the service replies. Exceptions from the call, such as CommunicationException
        ''' or TimeoutException, reach the caller unchanged.
        ''' </summary>
        Public Function GetConnectionInfo() As String() Implements IRadarReportService.GetConnectionInfo
            Return Channel.GetConnectionInfo()
        End Function

        ''' <summary>
        ''' The reply is deserialized into a typed table from dsClReportWizard.
        ''' </summary>
        Public Function GetProcSetting(ByVal cmbProcName As String) As dsClReportWizard.aaAAARptUserRptProcSettingDataTable Implements IRadarReportService.GetProcSetting
            Return Channel.GetProcSetting(cmbProcName)
        End Function

        ''' <summary>
        ''' Forwards all eight arguments, p7 included. It returns an untyped DataTable whose columns
        ''' are set by the reply, not by this client.
        ''' </summary>
        Public Function GetDynamicReportData(ByVal QueryType As Integer, ByVal SourceName As String, ByVal FieldList As String, ByVal FilterField As String, ByVal FilterValue As String, ByVal FilterOperator As String, ByVal p7 As String, ByVal OrderBy As String) As DataTable Implements IRadarReportService.GetDynamicReportData
            Return Channel.GetDynamicReportData(QueryType, SourceName, FieldList, FilterField, FilterValue, FilterOperator, p7, OrderBy)
        End Function

        Public Function GetReportWizardRecord(ByVal v_sRepID As String) As dsSDFGeneral.aaAAARepWizSdfDataTable Implements IRadarReportService.GetReportWizardRecord
            Return Channel.GetReportWizardRecord(v_sRepID)
        End Function

        ''' <summary>
        ''' This call and GetCollateParambyTaskID take the same Integer task id; reading both for
        ''' one task means two separate round trips.
        ''' </summary>
        Public Function GetCollateParamSettingbyTaskID(ByVal v_iTaskID As Integer) As dsSDFGeneral._CollateParamSettingDataTable Implements IRadarReportService.GetCollateParamSettingbyTaskID
            Return Channel.GetCollateParamSettingbyTaskID(v_iTaskID)
        End Function

        Public Function GetCollateParambyTaskID(ByVal v_iTaskID As Integer) As dsSDFGeneral._CollateParamDataTable Implements IRadarReportService.GetCollateParambyTaskID
            Return Channel.GetCollateParambyTaskID(v_iTaskID)
        End Function

        ''' <summary>
        ''' Fifteen arguments go through in declaration order; i and j are the two Integers among
        ''' them.
        ''' </summary>
        Public Sub CollateParamUpdateInsert(ByVal iTaskID As Integer, ByVal txtTaskName As String, ByVal sStandardParam As String, ByVal sType As String, ByVal sSubSearch As String, ByVal sDefValue As String, ByVal sCaption As String, ByVal cmbMailGroup As String, ByVal u_id As String, ByVal TabPage As String, ByVal sParam As String, ByVal i As Integer, ByVal Add As String, ByVal j As Integer, ByVal sOriTaskName As String) Implements IRadarReportService.CollateParamUpdateInsert
            Channel.CollateParamUpdateInsert(iTaskID, txtTaskName, sStandardParam, sType, sSubSearch, sDefValue, sCaption, cmbMailGroup, u_id, TabPage, sParam, i, Add, j, sOriTaskName)
        End Sub

        Public Function GetReportTemplateByName(ByVal v_sRptName As String) As dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable Implements IRadarReportService.GetReportTemplateByName
            Return Channel.GetReportTemplateByName(v_sRptName)
        End Function

        ''' <summary>
        ''' Returns the service's Integer unchanged; nothing in the client interprets it.
        ''' </summary>
        Public Function SplitReportPreviewByKeyAndExport(ByVal sRptID As String, ByVal sParam As String, ByVal sParamVal As String, ByVal exportPath As String, ByVal exportFormat As String) As Integer Implements IRadarReportService.SplitReportPreviewByKeyAndExport
            Return Channel.SplitReportPreviewByKeyAndExport(sRptID, sParam, sParamVal, exportPath, exportFormat)
        End Function

        Public Function GetCollateEmailByMailGroup(ByVal ov_sMailGrp As String) As dsSDFGeneral._RptMailListDataTable Implements IRadarReportService.GetCollateEmailByMailGroup
            Return Channel.GetCollateEmailByMailGroup(ov_sMailGrp)
        End Function

        ''' <summary>
        ''' UpdateCollateEmail, InsertCollateEmail and DeleteCollateEmail all key on txtMailGroup.
        ''' Only the update takes the extra sMail string besides sEmail.
        ''' </summary>
        Public Sub UpdateCollateEmail(ByVal txtMailGroup As String, ByVal txtDescription As String, ByVal sEmail As String, ByVal sMail As String, ByVal CmbType As String) Implements IRadarReportService.UpdateCollateEmail
            Channel.UpdateCollateEmail(txtMailGroup, txtDescription, sEmail, sMail, CmbType)
        End Sub

        Public Sub InsertCollateEmail(ByVal txtMailGroup As String, ByVal txtDescription As String, ByVal sEmail As String, ByVal CmbType As String) Implements IRadarReportService.InsertCollateEmail
            Channel.InsertCollateEmail(txtMailGroup, txtDescription, sEmail, CmbType)
        End Sub

        Public Sub DeleteCollateEmail(ByVal txtMailGroup As String) Implements IRadarReportService.DeleteCollateEmail
            Channel.DeleteCollateEmail(txtMailGroup)
        End Sub

        ''' <summary>
        ''' dt is ByRef here as in the contract, so when the reply arrives, the caller's variable is
        ''' pointed at the table the service returned.
        ''' </summary>
        Public Sub ReportTrack(ByVal edit As String, ByRef dt As dsSDFGeneral.aaAAARptDataDependencyListDataTable) Implements IRadarReportService.ReportTrack
            Channel.ReportTrack(edit, dt)
        End Sub

        ''' <summary>
        ''' Raised once per ReportTrackAsync call, on the synchronization context that was current
        ''' when that call started. AsyncCompletedEventArgs.Error holds any exception, and Cancelled
        ''' is always False.
        ''' </summary>
        Public Event ReportTrackCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Captures the current synchronization context in an AsyncOperation, then runs the
        ''' synchronous ReportTrack on a thread-pool thread, so the caller returns at once.
        ''' </summary>
        Public Sub ReportTrackAsync(ByVal edit As String, ByVal dt As dsSDFGeneral.aaAAARptDataDependencyListDataTable)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            ' The lambda body runs on a pool thread. Any exception from the call is caught into
            ' failure instead of escaping, because an unhandled exception on a pool thread would
            ' end the process.
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           ' dt here is the closure's copy of the ByVal
                                                           ' parameter. The table the ByRef call hands back
                                                           ' stays inside the closure and is not carried in the
                                                           ' event args.
                                                           ReportTrack(edit, dt)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       ' PostOperationCompleted runs the lambda on the
                                                       ' captured context and ends the operation. That
                                                       ' context is the UI thread when the call came from
                                                       ' one, and the thread pool otherwise; arg is the
                                                       ' Nothing passed as state. With no handler attached,
                                                       ' RaiseEvent does nothing and the failure is
                                                       ' dropped.
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent ReportTrackCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        ''' <summary>
        ''' Takes no argument and returns the reply as an untyped DataTable.
        ''' </summary>
        Public Function GetUserList() As DataTable Implements IRadarReportService.GetUserList
            Return Channel.GetUserList()
        End Function

        Public Sub UserReportSecurityAssign(ByVal cmbRptName As String, ByVal sEditors As String, ByVal sViewers As String) Implements IRadarReportService.UserReportSecurityAssign
            Channel.UserReportSecurityAssign(cmbRptName, sEditors, sViewers)
        End Sub

        ''' <summary>
        ''' Completion event for UserReportSecurityAssignAsync, raised under the same rules as
        ''' ReportTrackCompleted.
        ''' </summary>
        Public Event UserReportSecurityAssignCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Same pattern as ReportTrackAsync: the closure captures the three strings and sends them
        ''' from a pool thread. The call has finished only when the completion event fires.
        ''' </summary>
        Public Sub UserReportSecurityAssignAsync(ByVal cmbRptName As String, ByVal sEditors As String, ByVal sViewers As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           UserReportSecurityAssign(cmbRptName, sEditors, sViewers)
                                                       Catch ex As Exception
                                                           ' A failed call, such as a timeout, is reported
                                                           ' through e.Error and is never thrown to the caller
                                                           ' of UserReportSecurityAssignAsync.
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent UserReportSecurityAssignCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        ''' <summary>
        ''' edit is forwarded as a string, and the reply is an untyped DataTable.
        ''' </summary>
        Public Function GetUserDefinedReportList(ByVal edit As String) As DataTable Implements IRadarReportService.GetUserDefinedReportList
            Return Channel.GetUserDefinedReportList(edit)
        End Function

        Public Sub SaveUserDefinedRptFile(ByVal Name As String, ByVal sSQL As String) Implements IRadarReportService.SaveUserDefinedRptFile
            Channel.SaveUserDefinedRptFile(Name, sSQL)
        End Sub

        ''' <summary>
        ''' Returns the same typed tree table type as GetDxReportTreeListWithPermission; both take
        ''' u_id.
        ''' </summary>
        Public Function GetReportWizardTreeWithPermission(ByVal u_id As String) As dsClReportWizard._ReportWizardTreeDataTable Implements IRadarReportService.GetReportWizardTreeWithPermission
            Return Channel.GetReportWizardTreeWithPermission(u_id)
        End Function

        ''' <summary>
        ''' Returns as soon as the service answers with an ExportSupportJobStatus. Its JobId,
        ''' Status, Message, ErrorMessage and FileName strings are whatever the service filled in.
        ''' </summary>
        Public Function StartExportSupportJob(ByVal v_sFundCode As String, ByVal v_dtLstValDate As Date, ByVal v_dtValDate As Date, ByVal g_CurrentCompanyID As String, ByVal sStartedBy As String) As ExportSupportJobStatus Implements IRadarReportService.StartExportSupportJob
            Return Channel.StartExportSupportJob(v_sFundCode, v_dtLstValDate, v_dtValDate, g_CurrentCompanyID, sStartedBy)
        End Function

        ''' <summary>
        ''' Each call is a separate round trip that returns a new status object. A caller waiting
        ''' for a job therefore calls this again with the same id and reads Status from each fresh
        ''' reply.
        ''' </summary>
        Public Function GetExportSupportJobStatus(ByVal sJobId As String) As ExportSupportJobStatus Implements IRadarReportService.GetExportSupportJobStatus
            Return Channel.GetExportSupportJobStatus(sJobId)
        End Function

        ''' <summary>
        ''' Takes the job id and the company ID and returns nothing, so a failure shows up only as
        ''' an exception.
        ''' </summary>
        Public Sub CleanupExportSupportJobFile(ByVal jobId As String, ByVal g_CurrentCompanyID As String) Implements IRadarReportService.CleanupExportSupportJobFile
            Channel.CleanupExportSupportJobFile(jobId, g_CurrentCompanyID)
        End Sub

        ''' <summary>
        ''' Synchronous counterpart of the job calls. The whole DataSet arrives in this one reply,
        ''' so the binding's receive timeout and message size limit apply to all of it.
        ''' </summary>
        Public Function ExportSupportData(ByVal v_sFundCode As String, ByVal v_dtLstValDate As Date, ByVal v_dtValDate As Date, ByVal g_CurrentCompanyID As String) As DataSet Implements IRadarReportService.ExportSupportData
            Return Channel.ExportSupportData(v_sFundCode, v_dtLstValDate, v_dtValDate, g_CurrentCompanyID)
        End Function

        Public Function GetUnGroupedReport() As dsSDFGeneral.paaAAARepWizSDFSelectUngroupReportIDDataTable Implements IRadarReportService.GetUnGroupedReport
            Return Channel.GetUnGroupedReport()
        End Function

        ''' <summary>
        ''' Returns the service's Boolean for the given id; a False reply is not turned into an
        ''' exception.
        ''' </summary>
        Public Function RemoveReportGroup(ByVal iID As Integer) As Boolean Implements IRadarReportService.RemoveReportGroup
            Return Channel.RemoveReportGroup(iID)
        End Function

        ''' <summary>
        ''' Both tables are serialized whole into the request, so its size grows with their row
        ''' counts.
        ''' </summary>
        Public Sub SaveReportGroup(ByVal dtGroup As dsSDFGeneral._ReportWizardTreeDataTable, ByVal dtList As DataTable) Implements IRadarReportService.SaveReportGroup
            Channel.SaveReportGroup(dtGroup, dtList)
        End Sub

        ''' <summary>
        ''' Replace and SpName go through in that order. The reply is the same typed table type that
        ''' ReportTrack passes by reference.
        ''' </summary>
        Public Function GetRptDataDependencyList(ByVal Replace As String, ByVal SpName As String) As dsSDFGeneral.aaAAARptDataDependencyListDataTable Implements IRadarReportService.GetRptDataDependencyList
            Return Channel.GetRptDataDependencyList(Replace, SpName)
        End Function

        ''' <summary>
        ''' The synchronous call that UpdateRptTypeAsync runs on a pool thread.
        ''' </summary>
        Public Sub UpdateRptType(ByVal cmbRptType As String, ByVal txtRptTypeDesc As String, ByVal TableName As String) Implements IRadarReportService.UpdateRptType
            Channel.UpdateRptType(cmbRptType, txtRptTypeDesc, TableName)
        End Sub

        ''' <summary>
        ''' Raised on the captured context once per UpdateRptTypeAsync call.
        ''' </summary>
        Public Event UpdateRptTypeCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Same pattern as the other Async methods: capture the context first, queue the call to
        ''' the thread pool, and carry any failure in the event args.
        ''' </summary>
        Public Sub UpdateRptTypeAsync(ByVal cmbRptType As String, ByVal txtRptTypeDesc As String, ByVal TableName As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           UpdateRptType(cmbRptType, txtRptTypeDesc, TableName)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       ' userState is Nothing, so handlers cannot tell two
                                                       ' overlapping UpdateRptTypeAsync calls apart from
                                                       ' the event args alone.
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent UpdateRptTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        Public Sub DeleteRptType(ByVal cmbRptType As String) Implements IRadarReportService.DeleteRptType
            Channel.DeleteRptType(cmbRptType)
        End Sub

        ''' <summary>
        ''' Completion event for DeleteRptTypeAsync. Cancelled is always False, since no cancel path
        ''' exists.
        ''' </summary>
        Public Event DeleteRptTypeCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Queues DeleteRptType to the pool. Two calls queued back to back each run on their own
        ''' pool thread, so they may finish in either order.
        ''' </summary>
        Public Sub DeleteRptTypeAsync(ByVal cmbRptType As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           DeleteRptType(cmbRptType)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent DeleteRptTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        ''' <summary>
        ''' Returns an untyped DataTable for the given report type string.
        ''' </summary>
        Public Function GetReportType(ByVal cmbRptType As String) As DataTable Implements IRadarReportService.GetReportType
            Return Channel.GetReportType(cmbRptType)
        End Function

        ''' <summary>
        ''' Eleven strings go through in a fixed order; the last one, p11, is passed unchanged.
        ''' </summary>
        Public Sub CreateRptTemplate(ByVal sRptName As String, ByVal sRptType As String, ByVal sRptTitle As String, ByVal sTableName As String, ByVal sProcedure As String, ByVal sNameOth As String, ByVal sValue As String, ByVal sValueOth As String, ByVal snRow As String, ByVal sqPrintSpecial As String, ByVal p11 As String) Implements IRadarReportService.CreateRptTemplate
            Channel.CreateRptTemplate(sRptName, sRptType, sRptTitle, sTableName, sProcedure, sNameOth, sValue, sValueOth, snRow, sqPrintSpecial, p11)
        End Sub

        ''' <summary>
        ''' Raised after the call started by CreateRptTemplateAsync ends, whether it succeeded or
        ''' failed.
        ''' </summary>
        Public Event CreateRptTemplateCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' The closure captures all eleven arguments at call time. Reassigning the caller's
        ''' variables afterwards does not change what is sent.
        ''' </summary>
        Public Sub CreateRptTemplateAsync(ByVal sRptName As String, ByVal sRptType As String, ByVal sRptTitle As String, ByVal sTableName As String, ByVal sProcedure As String, ByVal sNameOth As String, ByVal sValue As String, ByVal sValueOth As String, ByVal snRow As String, ByVal sqPrintSpecial As String, ByVal p11 As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           CreateRptTemplate(sRptName, sRptType, sRptTitle, sTableName, sProcedure, sNameOth, sValue, sValueOth, snRow, sqPrintSpecial, p11)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       ' Error in the args is the exception caught above,
                                                       ' or Nothing on success.
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent CreateRptTemplateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        Public Sub DeleteRptTemplate(ByVal sRptName As String) Implements IRadarReportService.DeleteRptTemplate
            Channel.DeleteRptTemplate(sRptName)
        End Sub

        Public Event DeleteRptTemplateCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Runs DeleteRptTemplate on a pool thread and reports through DeleteRptTemplateCompleted
        ''' on the captured context.
        ''' </summary>
        Public Sub DeleteRptTemplateAsync(ByVal sRptName As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           DeleteRptTemplate(sRptName)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent DeleteRptTemplateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        ''' <summary>
        ''' Ten strings in order; SaveProcSettingAsync forwards the same ten in the same order.
        ''' </summary>
        Public Sub SaveProcSetting(ByVal cmbProcName As String, ByVal CmbProcType As String, ByVal MemoQuery As String, ByVal str_Param As String, ByVal str_AutoValue As String, ByVal str_Path As String, ByVal str_Template As String, ByVal str_FileType As String, ByVal str_DefValue As String, ByVal str_CaptionValue As String) Implements IRadarReportService.SaveProcSetting
            Channel.SaveProcSetting(cmbProcName, CmbProcType, MemoQuery, str_Param, str_AutoValue, str_Path, str_Template, str_FileType, str_DefValue, str_CaptionValue)
        End Sub

        Public Event SaveProcSettingCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Captures the ten settings strings and sends them from a pool thread. The caller gets no
        ''' return value, only the completion event.
        ''' </summary>
        Public Sub SaveProcSettingAsync(ByVal cmbProcName As String, ByVal CmbProcType As String, ByVal MemoQuery As String, ByVal str_Param As String, ByVal str_AutoValue As String, ByVal str_Path As String, ByVal str_Template As String, ByVal str_FileType As String, ByVal str_DefValue As String, ByVal str_CaptionValue As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           SaveProcSetting(cmbProcName, CmbProcType, MemoQuery, str_Param, str_AutoValue, str_Path, str_Template, str_FileType, str_DefValue, str_CaptionValue)
                                                       Catch ex As Exception
                                                           ' The caught exception is kept rather than rethrown,
                                                           ' so handlers must check e.Error to learn that the
                                                           ' save failed.
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent SaveProcSettingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        Public Sub DeleteProcSetting(ByVal cmbProcName As String) Implements IRadarReportService.DeleteProcSetting
            Channel.DeleteProcSetting(cmbProcName)
        End Sub

        ''' <summary>
        ''' Raised on the captured context for each DeleteProcSettingAsync call.
        ''' </summary>
        Public Event DeleteProcSettingCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Same queue-and-post pattern, for the single procedure name.
        ''' </summary>
        Public Sub DeleteProcSettingAsync(ByVal cmbProcName As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           DeleteProcSetting(cmbProcName)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent DeleteProcSettingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        Public Sub UserReportParamTag(ByVal cmbRptName As String, ByVal ParamList As String, ByVal ParamTag As String, ByVal ParamControl As String, ByVal ParamDefVal As String) Implements IRadarReportService.UserReportParamTag
            Channel.UserReportParamTag(cmbRptName, ParamList, ParamTag, ParamControl, ParamDefVal)
        End Sub

        Public Event UserReportParamTagCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Captures five strings and sends them from a pool thread; completion arrives through
        ''' UserReportParamTagCompleted.
        ''' </summary>
        Public Sub UserReportParamTagAsync(ByVal cmbRptName As String, ByVal ParamList As String, ByVal ParamTag As String, ByVal ParamControl As String, ByVal ParamDefVal As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           UserReportParamTag(cmbRptName, ParamList, ParamTag, ParamControl, ParamDefVal)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       ' Because the event is posted to the captured
                                                       ' context, a Windows Forms handler can update
                                                       ' controls directly when the Async call was made
                                                       ' from the UI thread.
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent UserReportParamTagCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        ''' <summary>
        ''' Eleven arguments; KeyInDate is a Date and all the others are strings.
        ''' </summary>
        Public Sub InsertReportWizardRecord(ByVal sRptID As String, ByVal sRptDescription As String, ByVal sCaption As String, ByVal sCtlType As String, ByVal sDefValue As String, ByVal sParamName As String, ByVal sRptPath As String, ByVal sSubSearch As String, ByVal sParamVisible As String, ByVal KeyInDate As Date, ByVal u_id As String) Implements IRadarReportService.InsertReportWizardRecord
            Channel.InsertReportWizardRecord(sRptID, sRptDescription, sCaption, sCtlType, sDefValue, sParamName, sRptPath, sSubSearch, sParamVisible, KeyInDate, u_id)
        End Sub

        ''' <summary>
        ''' Shares sRptID, KeyInDate and u_id with InsertReportWizardRecord. The two inserts are
        ''' separate calls, and nothing in the client joins them into one unit.
        ''' </summary>
        Public Sub InsertReportTableRecord(ByVal sRptID As String, ByVal sArrayParamName As String, ByVal sArrayCaption As String, ByVal sArraySubSearch As String, ByVal KeyInDate As Date, ByVal u_id As String) Implements IRadarReportService.InsertReportTableRecord
            Channel.InsertReportTableRecord(sRptID, sArrayParamName, sArrayCaption, sArraySubSearch, KeyInDate, u_id)
        End Sub

        ''' <summary>
        ''' Returns an untyped DataTable for the dxDefault string.
        ''' </summary>
        Public Function GetaaAAARptQuerySdfByRepID(ByVal dxDefault As String) As DataTable Implements IRadarReportService.GetaaAAARptQuerySdfByRepID
            Return Channel.GetaaAAARptQuerySdfByRepID(dxDefault)
        End Function

        ''' <summary>
        ''' This call and DeleteReportTableRecord take the same report id as separate round trips.
        ''' If the second fails after the first succeeded, the client does not undo the first.
        ''' </summary>
        Public Sub DeleteReportWizardRecord(ByVal CmbRptID As String) Implements IRadarReportService.DeleteReportWizardRecord
            Channel.DeleteReportWizardRecord(CmbRptID)
        End Sub

        Public Sub DeleteReportTableRecord(ByVal CmbRptID As String) Implements IRadarReportService.DeleteReportTableRecord
            Channel.DeleteReportTableRecord(CmbRptID)
        End Sub

        ''' <summary>
        ''' dtpStartdate travels as a string, so its date format is whatever the caller produces.
        ''' The Boolean reply is returned unchanged.
        ''' </summary>
        Public Function GenerateDailySchedulerReport(ByVal cmbExportType As String, ByVal dtpStartdate As String, ByVal v_sErr As String) As Boolean Implements IRadarReportService.GenerateDailySchedulerReport
            Return Channel.GenerateDailySchedulerReport(cmbExportType, dtpStartdate, v_sErr)
        End Function

        ''' <summary>
        ''' Same argument and return type as GetReportWizardTreeWithPermission, but a different
        ''' operation on the service.
        ''' </summary>
        Public Function GetDxReportTreeListWithPermission(ByVal u_id As String) As dsClReportWizard._ReportWizardTreeDataTable Implements IRadarReportService.GetDxReportTreeListWithPermission
            Return Channel.GetDxReportTreeListWithPermission(u_id)
        End Function

        ''' <summary>
        ''' Returns the single string the service replies with. The argument is passed by position,
        ''' whatever its name.
        ''' </summary>
        Public Function GetReportPathByRepID(ByVal crRSBrokerConfirmationAllTran As String) As String Implements IRadarReportService.GetReportPathByRepID
            Return Channel.GetReportPathByRepID(crRSBrokerConfirmationAllTran)
        End Function

    End Class

End Namespace
