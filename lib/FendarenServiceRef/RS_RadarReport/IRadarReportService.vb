' Stand-in for the RadarReportService service contract of the RS_RadarReport service reference.
Imports System.ServiceModel

Namespace RS_RadarReport

    <ServiceContract()>
    Partial Public Interface IRadarReportService
        ''' <summary>
        ''' Each member marked OperationContract becomes an operation of the WCF service contract.
        ''' Parameter names, order and types shape the message, so a signature change here must be
        ''' matched by the service and by RadarReportServiceClient, which implements every member.
        ''' </summary>
        <OperationContract()>
        Function GetConnectionInfo() As String()
        <OperationContract()>
        Function GetProcSetting(ByVal cmbProcName As String) As dsClReportWizard.aaAAARptUserRptProcSettingDataTable
        ''' <summary>
        ''' Eight arguments go across unchanged, p7 included. The reply is a plain DataTable rather
        ''' than a typed one, so callers find its columns by name at run time.
        ''' </summary>
        <OperationContract()>
        Function GetDynamicReportData(ByVal QueryType As Integer, ByVal SourceName As String, ByVal FieldList As String, ByVal FilterField As String, ByVal FilterValue As String, ByVal FilterOperator As String, ByVal p7 As String, ByVal OrderBy As String) As DataTable
        <OperationContract()>
        Function GetReportWizardRecord(ByVal v_sRepID As String) As dsSDFGeneral.aaAAARepWizSdfDataTable
        ''' <summary>
        ''' This operation and GetCollateParambyTaskID both take one Integer task id but return
        ''' different typed tables from dsSDFGeneral.
        ''' </summary>
        <OperationContract()>
        Function GetCollateParamSettingbyTaskID(ByVal v_iTaskID As Integer) As dsSDFGeneral._CollateParamSettingDataTable
        <OperationContract()>
        Function GetCollateParambyTaskID(ByVal v_iTaskID As Integer) As dsSDFGeneral._CollateParamDataTable
        ''' <summary>
        ''' Fifteen arguments, with the Integers i and j mixed among the strings. Two same-typed
        ''' strings swapped at a call site would still compile and would send the wrong values.
        ''' </summary>
        <OperationContract()>
        Sub CollateParamUpdateInsert(ByVal iTaskID As Integer, ByVal txtTaskName As String, ByVal sStandardParam As String, ByVal sType As String, ByVal sSubSearch As String, ByVal sDefValue As String, ByVal sCaption As String, ByVal cmbMailGroup As String, ByVal u_id As String, ByVal TabPage As String, ByVal sParam As String, ByVal i As Integer, ByVal Add As String, ByVal j As Integer, ByVal sOriTaskName As String)
        <OperationContract()>
        Function GetReportTemplateByName(ByVal v_sRptName As String) As dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable
        <OperationContract()>
        Function SplitReportPreviewByKeyAndExport(ByVal sRptID As String, ByVal sParam As String, ByVal sParamVal As String, ByVal exportPath As String, ByVal exportFormat As String) As Integer
        <OperationContract()>
        Function GetCollateEmailByMailGroup(ByVal ov_sMailGrp As String) As dsSDFGeneral._RptMailListDataTable
        <OperationContract()>
        Sub UpdateCollateEmail(ByVal txtMailGroup As String, ByVal txtDescription As String, ByVal sEmail As String, ByVal sMail As String, ByVal CmbType As String)
        <OperationContract()>
        Sub InsertCollateEmail(ByVal txtMailGroup As String, ByVal txtDescription As String, ByVal sEmail As String, ByVal CmbType As String)
        <OperationContract()>
        Sub DeleteCollateEmail(ByVal txtMailGroup As String)
        ''' <summary>
        ''' dt is ByRef, so WCF sends the table in and assigns the table returned in the reply back
        ''' to the caller's variable.
        ''' </summary>
        <OperationContract()>
        Sub ReportTrack(ByVal edit As String, ByRef dt As dsSDFGeneral.aaAAARptDataDependencyListDataTable)
        <OperationContract()>
        Function GetUserList() As DataTable
        <OperationContract()>
        Sub UserReportSecurityAssign(ByVal cmbRptName As String, ByVal sEditors As String, ByVal sViewers As String)
        <OperationContract()>
        Function GetUserDefinedReportList(ByVal edit As String) As DataTable
        <OperationContract()>
        Sub SaveUserDefinedRptFile(ByVal Name As String, ByVal sSQL As String)
        ''' <summary>
        ''' Takes u_id and returns the same typed tree table type as
        ''' GetDxReportTreeListWithPermission, though the two are separate operations.
        ''' </summary>
        <OperationContract()>
        Function GetReportWizardTreeWithPermission(ByVal u_id As String) As dsClReportWizard._ReportWizardTreeDataTable
        ''' <summary>
        ''' Returns an ExportSupportJobStatus carrying a JobId string; GetExportSupportJobStatus and
        ''' CleanupExportSupportJobFile each take a job id string. The fund code, the two dates and
        ''' the company ID go in that order, followed by the starter's name.
        ''' </summary>
        <OperationContract()>
        Function StartExportSupportJob(ByVal v_sFundCode As String, ByVal v_dtLstValDate As Date, ByVal v_dtValDate As Date, ByVal g_CurrentCompanyID As String, ByVal sStartedBy As String) As ExportSupportJobStatus
        <OperationContract()>
        Function GetExportSupportJobStatus(ByVal sJobId As String) As ExportSupportJobStatus
        <OperationContract()>
        Sub CleanupExportSupportJobFile(ByVal jobId As String, ByVal g_CurrentCompanyID As String)
        ''' <summary>
        ''' Takes the same fund code, two dates and company ID as StartExportSupportJob, without the
        ''' starter's name. It returns the whole result as one DataSet in a single reply instead of
        ''' through a job.
        ''' </summary>
        <OperationContract()>
        Function ExportSupportData(ByVal v_sFundCode As String, ByVal v_dtLstValDate As Date, ByVal v_dtValDate As Date, ByVal g_CurrentCompanyID As String) As DataSet
        <OperationContract()>
        Function GetUnGroupedReport() As dsSDFGeneral.paaAAARepWizSDFSelectUngroupReportIDDataTable
        <OperationContract()>
        Function RemoveReportGroup(ByVal iID As Integer) As Boolean
        ''' <summary>
        ''' Both tables are serialized whole into one request: a typed dsSDFGeneral group table and
        ''' an untyped DataTable.
        ''' </summary>
        <OperationContract()>
        Sub SaveReportGroup(ByVal dtGroup As dsSDFGeneral._ReportWizardTreeDataTable, ByVal dtList As DataTable)
        <OperationContract()>
        Function GetRptDataDependencyList(ByVal Replace As String, ByVal SpName As String) As dsSDFGeneral.aaAAARptDataDependencyListDataTable
        <OperationContract()>
        Sub UpdateRptType(ByVal cmbRptType As String, ByVal txtRptTypeDesc As String, ByVal TableName As String)
        <OperationContract()>
        Sub DeleteRptType(ByVal cmbRptType As String)
        <OperationContract()>
        Function GetReportType(ByVal cmbRptType As String) As DataTable
        ''' <summary>
        ''' Eleven strings in a fixed order, the last named p11. Because all of them are strings,
        ''' the compiler cannot catch two swapped arguments.
        ''' </summary>
        <OperationContract()>
        Sub CreateRptTemplate(ByVal sRptName As String, ByVal sRptType As String, ByVal sRptTitle As String, ByVal sTableName As String, ByVal sProcedure As String, ByVal sNameOth As String, ByVal sValue As String, ByVal sValueOth As String, ByVal snRow As String, ByVal sqPrintSpecial As String, ByVal p11 As String)
        <OperationContract()>
        Sub DeleteRptTemplate(ByVal sRptName As String)
        <OperationContract()>
        Sub SaveProcSetting(ByVal cmbProcName As String, ByVal CmbProcType As String, ByVal MemoQuery As String, ByVal str_Param As String, ByVal str_AutoValue As String, ByVal str_Path As String, ByVal str_Template As String, ByVal str_FileType As String, ByVal str_DefValue As String, ByVal str_CaptionValue As String)
        <OperationContract()>
        Sub DeleteProcSetting(ByVal cmbProcName As String)
        <OperationContract()>
        Sub UserReportParamTag(ByVal cmbRptName As String, ByVal ParamList As String, ByVal ParamTag As String, ByVal ParamControl As String, ByVal ParamDefVal As String)
        ''' <summary>
        ''' KeyInDate is the only Date among the eleven arguments. It and u_id close the list, as
        ''' they also do in InsertReportTableRecord.
        ''' </summary>
        <OperationContract()>
        Sub InsertReportWizardRecord(ByVal sRptID As String, ByVal sRptDescription As String, ByVal sCaption As String, ByVal sCtlType As String, ByVal sDefValue As String, ByVal sParamName As String, ByVal sRptPath As String, ByVal sSubSearch As String, ByVal sParamVisible As String, ByVal KeyInDate As Date, ByVal u_id As String)
        <OperationContract()>
        Sub InsertReportTableRecord(ByVal sRptID As String, ByVal sArrayParamName As String, ByVal sArrayCaption As String, ByVal sArraySubSearch As String, ByVal KeyInDate As Date, ByVal u_id As String)
        <OperationContract()>
        Function GetaaAAARptQuerySdfByRepID(ByVal dxDefault As String) As DataTable
        <OperationContract()>
        Sub DeleteReportWizardRecord(ByVal CmbRptID As String)
        <OperationContract()>
        Sub DeleteReportTableRecord(ByVal CmbRptID As String)
        ''' <summary>
        ''' dtpStartdate is a string, not a Date, so its date format is whatever the caller builds.
        ''' </summary>
        <OperationContract()>
        Function GenerateDailySchedulerReport(ByVal cmbExportType As String, ByVal dtpStartdate As String, ByVal v_sErr As String) As Boolean
        <OperationContract()>
        Function GetDxReportTreeListWithPermission(ByVal u_id As String) As dsClReportWizard._ReportWizardTreeDataTable
        ''' <summary>
        ''' Returns one string. The single argument is passed by position, whatever its name.
        ''' </summary>
        <OperationContract()>
        Function GetReportPathByRepID(ByVal crRSBrokerConfirmationAllTran As String) As String
    End Interface

End Namespace
