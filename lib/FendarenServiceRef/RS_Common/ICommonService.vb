' Stand-in for the CommonService service contract of the RS_Common service reference.
Imports System.ServiceModel

Namespace RS_Common

    <ServiceContract()>
    Partial Public Interface ICommonService
        ''' <summary>
        ''' This operation, GetAuditLogLastBloombergImport and GetAuditLogLastCyberBOS all return
        ''' the audit-log table whose rows expose ActionDate and StatementValues.
        ''' </summary>
        <OperationContract()>
        Function GetAuditLogLastAladdinExportPOS(ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable
        <OperationContract()>
        Function GenerateAladdinDailyPositionFile(ByVal DtBizDate As Date, ByVal Msg As String) As Boolean
        <OperationContract()>
        Function GetAuditLogLastBloombergImport(ByVal CSH As String, ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable
        ''' <summary>
        ''' Every parameter in this contract is ByVal, so results reach the caller only through
        ''' return values.
        ''' </summary>
        <OperationContract()>
        Sub ImportTranXML(ByVal CSH As String, ByVal DtBizDate As Date, ByVal errorMessage As String)
        <OperationContract()>
        Function GenerateBPAM_IncFile(ByVal ErrMsg As String) As Boolean
        <OperationContract()>
        Function GenerateNAV_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean
        <OperationContract()>
        Function GenerateINJWTD_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean
        <OperationContract()>
        Function GenerateConsolidatedEFMFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean
        <OperationContract()>
        Function GetFoIntBloombergAIMTrnByDate(ByVal DtBizDate As Date) As DsProGenFo.FoIntBloombergAIMTrnDataTable
        ''' <summary>
        ''' The Optional default is inserted by the calling code's compiler, so a call with no
        ''' argument sends an empty string.
        ''' </summary>
        <OperationContract()>
        Function RunQuery(Optional ByVal strSQL As String = "") As DataSet
        <OperationContract()>
        Sub GenerateCyberbosDebitCreditNote(ByVal variable_bizDate As Date)
        <OperationContract()>
        Sub RunAction(ByVal SQLAction As String, ByVal Error_ As String)
        <OperationContract()>
        Function GetAuditLogLastCyberBOS(ByVal GetBoBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable
        <OperationContract()>
        Sub AddProcessLog(ByVal sodeod As String, ByVal p2 As Integer, ByVal CmbCycle As String, ByVal ModuleName As String)
        <OperationContract()>
        Sub AuditLogManual(ByVal insert As String, ByVal TableName As String, ByVal StatementValues As String, ByVal cyberbos As String, ByVal u_id As String, ByVal GetIPAddress As String)
        ''' <summary>
        ''' Takes a procedure name with positional string arguments and returns a DataSet, so every
        ''' result table is untyped on this side.
        ''' </summary>
        <OperationContract()>
        Function ExecuteSP(ByVal spName As String, ByVal paramList As String()) As DataSet
        ''' <summary>
        ''' Without IsOneWay, each of these parameterless Subs blocks until the service replies.
        ''' </summary>
        <OperationContract()>
        Sub ImportXenosCycle1()
        <OperationContract()>
        Sub ImportXenosStatic(ByVal p1 As Boolean)
        <OperationContract()>
        Sub ImportXenosCycle2()
    End Interface

End Namespace
