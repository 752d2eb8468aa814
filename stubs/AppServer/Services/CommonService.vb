' Stand-in for the application server's CommonService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Common

Namespace Services

    Partial Public Class CommonService
        Implements ICommonService

        Public Function GetAuditLogLastAladdinExportPOS(ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastAladdinExportPOS
            Return Rows(New dsSDFGeneral.aaAAAAuditLogDataTable)
        End Function

        Public Function GenerateAladdinDailyPositionFile(ByVal DtBizDate As Date, ByVal p2 As String) As Boolean Implements ICommonService.GenerateAladdinDailyPositionFile
            Return False
        End Function

        Public Function GetAuditLogLastBloombergImport(ByVal CSH As String, ByVal DtBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastBloombergImport
            Return Rows(New dsSDFGeneral.aaAAAAuditLogDataTable)
        End Function

        Public Sub ImportTranXML(ByVal CSH As String, ByVal DtBizDate As Date, ByVal errorMessage As String) Implements ICommonService.ImportTranXML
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
            Return New DataSet("RunQuery")
        End Function

        Public Sub GenerateCyberbosDebitCreditNote(ByVal variable_bizDate As Date) Implements ICommonService.GenerateCyberbosDebitCreditNote
        End Sub

        Public Sub RunAction(ByVal SQLAction As String, ByVal Error_ As String) Implements ICommonService.RunAction
        End Sub

        Public Function GetAuditLogLastCyberBOS(ByVal GetBoBizDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ICommonService.GetAuditLogLastCyberBOS
            ' The latest entry AuditLogManual wrote for the CyberBOS import.
            Return RowsSorted(New dsSDFGeneral.aaAAAAuditLogDataTable, "ActionDate DESC", "Module", "CYBERBOS")
        End Function

        Public Sub AddProcessLog(ByVal sodeod As String, ByVal p2 As Integer, ByVal CmbCycle As String, ByVal p4 As String) Implements ICommonService.AddProcessLog
        End Sub

        Public Sub AuditLogManual(ByVal insert As String, ByVal p2 As String, ByVal p3 As String, ByVal cyberbos As String, ByVal u_id As String, ByVal GetIPAddress As String) Implements ICommonService.AuditLogManual
            Store.Insert("aaAAAAuditLog", "ActionType", insert, "TableName", p2, "StatementValues", p3, "Module", cyberbos, "U_ID", u_id, "IP_Address", GetIPAddress, "ActionDate", Date.Now)
        End Sub

        Public Function ExecuteSP(ByVal spName As String, ByVal paramList As String()) As DataSet Implements ICommonService.ExecuteSP
            Return New DataSet
        End Function

        Public Sub ImportXenosCycle1() Implements ICommonService.ImportXenosCycle1
        End Sub

        Public Sub ImportXenosStatic(ByVal p1 As Boolean) Implements ICommonService.ImportXenosStatic
        End Sub

        Public Sub ImportXenosCycle2() Implements ICommonService.ImportXenosCycle2
        End Sub

    End Class

End Namespace
