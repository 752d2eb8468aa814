' Stand-in for the LodgementService service contract of the RS_Lodgement service reference.
Imports System.ServiceModel

Namespace RS_Lodgement

    <ServiceContract()>
    Partial Public Interface ILodgementService
        ''' <summary>
        ''' Each member carries OperationContract without IsOneWay, so every operation is
        ''' request-reply. Even the Sub operations block until the service answers, and a service
        ''' fault reaches the caller as an exception.
        ''' </summary>
        <OperationContract()>
        Function Lod_Covenants_GetByFilter(ByVal m_CovenantCode As String, ByVal p2 As String) As DsProAgyBo.Lod_CovenantsDataTable
        <OperationContract()>
        Function Lod_CovenantBreakdown_GetByCovenant(ByVal txtCovenantCode As String) As DsProAgyBo.Lod_CovenantBreakdownDataTable
        ''' <summary>
        ''' This operation returns a plain DataTable rather than
        ''' Lod_CovenantsAdvisorRefMappingDataTable. Callers read AgentCode and CovenantCode by
        ''' name, not through typed properties.
        ''' </summary>
        <OperationContract()>
        Function Lod_CovenantsAdvisorRefMapping_GetByCovenant(ByVal txtCovenantCode As String) As DataTable
        <OperationContract()>
        Sub Lod_CovenantsAdvisorRefMapping_Update(ByVal DT_CovAgentMap As DsProAgyBo.Lod_CovenantsAdvisorRefMappingDataTable)
        <OperationContract()>
        Sub Lod_CovenantBreakdown_Update(ByVal DT_CovBreakdown As DsProAgyBo.Lod_CovenantBreakdownDataTable)
        <OperationContract()>
        Sub Lod_Covenants_Update(ByVal DT_Covenant As DsProAgyBo.Lod_CovenantsDataTable, ByVal bNewRow As Boolean)
        <OperationContract()>
        Function CheckIfCovenantCodeExist(ByVal covenantCode As String) As Boolean
        <OperationContract()>
        Sub Lod_InsertAgentMasterSpecialSdf(ByVal covenantCode As String)
        ''' <summary>
        ''' covLvl is Int16, so only values from -32768 to 32767 can be passed. effDate is a full
        ''' DateTime, so its time of day is sent as well.
        ''' </summary>
        <OperationContract()>
        Sub Lod_CovenantBreakdown_Delete(ByVal txtCovenantCode As String, ByVal covLvl As Int16, ByVal effDate As Date)
        <OperationContract()>
        Sub Lod_CovenantsAdvisorRefMapping_Delete(ByVal txtCovenantCode As String, ByVal agentCode As String)
        ''' <summary>
        ''' The two lodge-date bounds travel as strings, not Date. Their text format must be one the
        ''' service parses, because no conversion happens on this side.
        ''' </summary>
        <OperationContract()>
        Function Lod_Main_Get(ByVal CmbAgentCode As String, ByVal txtAccPolicyNo As String, ByVal CmbStockCode As String, ByVal dtpLodgeDateFr As String, ByVal dtpLodgeDateTo As String) As DsProAgyBo.Lod_MainDataTable
        <OperationContract()>
        Sub Lod_Main_Insert(ByVal DtAgentLod As DsProAgyBo.Lod_MainDataTable)
        <OperationContract()>
        Sub Lod_Main_Delete(ByVal row As String, ByVal AccPolicyNo As String, ByVal ProductCode As String)
        <OperationContract()>
        Sub Lod_TranUpload_Update(ByVal dt As DsProAgyBo.Lod_TranUploadDataTable)
        <OperationContract()>
        Sub Lod_PerformMatching()
        ''' <summary>
        ''' All seven filters are strings, including the two upload-date bounds. The rows of the
        ''' result type have no typed properties.
        ''' </summary>
        <OperationContract()>
        Function Lod_TranUpload_Get(ByVal dtpUploadDateFr As String, ByVal dtpUploadDateTo As String, ByVal txtAccPolicyNo As String, ByVal CmbAgentCode As String, ByVal CmbFundGrp As String, ByVal CmbStockCode As String, ByVal cmbStatus As String) As DsProAgyBo.pvGetLodTranUploadPaidStatusDataTable
        <OperationContract()>
        Sub Lod_TranUpload_Delete(ByVal LodID As Integer)
        ''' <summary>
        ''' The single argument is a String despite the operation's by-ID name. It is passed through
        ''' as it is.
        ''' </summary>
        <OperationContract()>
        Sub Lod_PerformReMatchingByID(ByVal vdt_DataSource As String)
    End Interface

End Namespace
