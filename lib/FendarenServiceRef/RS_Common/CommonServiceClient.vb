' Stand-in for the CommonService client of the RS_Common service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_Common

    Partial Public Class CommonServiceClient
        Inherits ClientBase(Of ICommonService)
        Implements ICommonService

        ''' <summary>
        ''' ClientBase builds the channel from this binding and address and opens it on the first
        ''' call. Once the channel faults the client cannot be reused; it must be aborted and a new
        ''' one created.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each method passes its arguments unchanged to Channel and returns the reply. Nothing is
        ''' checked or converted locally, so service faults reach the caller as exceptions.
        ''' </summary>
        Public Function GetAuditLogLastAladdinExportPOS(ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastAladdinExportPOS
            Return Channel.GetAuditLogLastAladdinExportPOS(DtBizDate)
        End Function

        Public Function GenerateAladdinDailyPositionFile(ByVal DtBizDate As Date, ByVal Msg As String) As Boolean Implements ICommonService.GenerateAladdinDailyPositionFile
            Return Channel.GenerateAladdinDailyPositionFile(DtBizDate, Msg)
        End Function

        Public Function GetAuditLogLastBloombergImport(ByVal CSH As String, ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastBloombergImport
            Return Channel.GetAuditLogLastBloombergImport(CSH, DtBizDate)
        End Function

        ''' <summary>
        ''' Subs still wait for the service's reply, because the contract does not mark them
        ''' one-way.
        ''' </summary>
        Public Sub ImportTranXML(ByVal CSH As String, ByVal DtBizDate As Date, ByVal errorMessage As String) Implements ICommonService.ImportTranXML
            Channel.ImportTranXML(CSH, DtBizDate, errorMessage)
        End Sub

        Public Function GenerateBPAM_IncFile(ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateBPAM_IncFile
            Return Channel.GenerateBPAM_IncFile(ErrMsg)
        End Function

        Public Function GenerateNAV_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateNAV_IncFile
            Return Channel.GenerateNAV_IncFile(DtBizDate, ErrMsg)
        End Function

        Public Function GenerateINJWTD_IncFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateINJWTD_IncFile
            Return Channel.GenerateINJWTD_IncFile(DtBizDate, ErrMsg)
        End Function

        Public Function GenerateConsolidatedEFMFile(ByVal DtBizDate As Date, ByVal ErrMsg As String) As Boolean Implements ICommonService.GenerateConsolidatedEFMFile
            Return Channel.GenerateConsolidatedEFMFile(DtBizDate, ErrMsg)
        End Function

        ''' <summary>
        ''' The returned table declares no columns on this side, so rows arrive without typed
        ''' properties.
        ''' </summary>
        Public Function GetFoIntBloombergAIMTrnByDate(ByVal DtBizDate As Date) As DsProGenFo.FoIntBloombergAIMTrnDataTable Implements ICommonService.GetFoIntBloombergAIMTrnByDate
            Return Channel.GetFoIntBloombergAIMTrnByDate(DtBizDate)
        End Function

        ''' <summary>
        ''' The default "" is filled in by the caller's compiler, so calling RunQuery() with no
        ''' argument sends an empty string.
        ''' </summary>
        Public Function RunQuery(Optional ByVal strSQL As String = "") As DataSet Implements ICommonService.RunQuery
            Return Channel.RunQuery(strSQL)
        End Function

        Public Sub GenerateCyberbosDebitCreditNote(ByVal variable_bizDate As Date) Implements ICommonService.GenerateCyberbosDebitCreditNote
            Channel.GenerateCyberbosDebitCreditNote(variable_bizDate)
        End Sub

        Public Sub RunAction(ByVal SQLAction As String, ByVal Error_ As String) Implements ICommonService.RunAction
            Channel.RunAction(SQLAction, Error_)
        End Sub

        Public Function GetAuditLogLastCyberBOS(ByVal GetBoBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastCyberBOS
            Return Channel.GetAuditLogLastCyberBOS(GetBoBizDate)
        End Function

        Public Sub AddProcessLog(ByVal sodeod As String, ByVal p2 As Integer, ByVal CmbCycle As String, ByVal ModuleName As String) Implements ICommonService.AddProcessLog
            Channel.AddProcessLog(sodeod, p2, CmbCycle, ModuleName)
        End Sub

        Public Sub AuditLogManual(ByVal insert As String, ByVal TableName As String, ByVal StatementValues As String, ByVal cyberbos As String, ByVal u_id As String, ByVal GetIPAddress As String) Implements ICommonService.AuditLogManual
            Channel.AuditLogManual(insert, TableName, StatementValues, cyberbos, u_id, GetIPAddress)
        End Sub

        ''' <summary>
        ''' spName and the whole string array travel in one request, and the reply is a complete
        ''' DataSet.
        ''' </summary>
        Public Function ExecuteSP(ByVal spName As String, ByVal paramList As String()) As DataSet Implements ICommonService.ExecuteSP
            Return Channel.ExecuteSP(spName, paramList)
        End Function

        ''' <summary>
        ''' ImportXenosCycle1 and ImportXenosCycle2 are separate calls; this client imposes no order
        ''' between them.
        ''' </summary>
        Public Sub ImportXenosCycle1() Implements ICommonService.ImportXenosCycle1
            Channel.ImportXenosCycle1()
        End Sub

        Public Sub ImportXenosStatic(ByVal p1 As Boolean) Implements ICommonService.ImportXenosStatic
            Channel.ImportXenosStatic(p1)
        End Sub

        Public Sub ImportXenosCycle2() Implements ICommonService.ImportXenosCycle2
            Channel.ImportXenosCycle2()
        End Sub

    End Class

End Namespace
