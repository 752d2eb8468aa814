' Stand-in for the LodgementService client of the RS_Lodgement service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_Lodgement

    Partial Public Class LodgementServiceClient
        Inherits ClientBase(Of ILodgementService)
        Implements ILodgementService

        ''' <summary>
        ''' The binding and the endpoint address are supplied together, and ClientBase builds its
        ''' channel factory from them. The channel opens on first use if Open was not called. Once a
        ''' call faults the channel, this instance cannot make further calls and a new client is
        ''' needed.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function Lod_Covenants_GetByFilter(ByVal m_CovenantCode As String, ByVal p2 As String) As DsProAgyBo.Lod_CovenantsDataTable Implements ILodgementService.Lod_Covenants_GetByFilter
            ' Each member forwards its arguments unchanged to Channel and returns the service's
            ' result. No caching, retry or validation happens in this class, so all checking of
            ' arguments is done by the service.
            Return Channel.Lod_Covenants_GetByFilter(m_CovenantCode, p2)
        End Function

        Public Function Lod_CovenantBreakdown_GetByCovenant(ByVal txtCovenantCode As String) As DsProAgyBo.Lod_CovenantBreakdownDataTable Implements ILodgementService.Lod_CovenantBreakdown_GetByCovenant
            Return Channel.Lod_CovenantBreakdown_GetByCovenant(txtCovenantCode)
        End Function

        Public Function Lod_CovenantsAdvisorRefMapping_GetByCovenant(ByVal txtCovenantCode As String) As DataTable Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_GetByCovenant
            ' The returned DataTable is deserialized from the reply. Changes made to it stay
            ' local; Lod_CovenantsAdvisorRefMapping_Update takes the typed table, not this untyped
            ' one.
            Return Channel.Lod_CovenantsAdvisorRefMapping_GetByCovenant(txtCovenantCode)
        End Function

        Public Sub Lod_CovenantsAdvisorRefMapping_Update(ByVal DT_CovAgentMap As DsProAgyBo.Lod_CovenantsAdvisorRefMappingDataTable) Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_Update
            Channel.Lod_CovenantsAdvisorRefMapping_Update(DT_CovAgentMap)
        End Sub

        Public Sub Lod_CovenantBreakdown_Update(ByVal DT_CovBreakdown As DsProAgyBo.Lod_CovenantBreakdownDataTable) Implements ILodgementService.Lod_CovenantBreakdown_Update
            Channel.Lod_CovenantBreakdown_Update(DT_CovBreakdown)
        End Sub

        Public Sub Lod_Covenants_Update(ByVal DT_Covenant As DsProAgyBo.Lod_CovenantsDataTable, ByVal bNewRow As Boolean) Implements ILodgementService.Lod_Covenants_Update
            ' bNewRow is passed through untouched. Which path it selects is decided entirely by
            ' the service.
            Channel.Lod_Covenants_Update(DT_Covenant, bNewRow)
        End Sub

        Public Function CheckIfCovenantCodeExist(ByVal covenantCode As String) As Boolean Implements ILodgementService.CheckIfCovenantCodeExist
            ' One round trip per call. The Boolean reflects the service's data at the moment it
            ' answered.
            Return Channel.CheckIfCovenantCodeExist(covenantCode)
        End Function

        Public Sub Lod_InsertAgentMasterSpecialSdf(ByVal covenantCode As String) Implements ILodgementService.Lod_InsertAgentMasterSpecialSdf
            Channel.Lod_InsertAgentMasterSpecialSdf(covenantCode)
        End Sub

        Public Sub Lod_CovenantBreakdown_Delete(ByVal txtCovenantCode As String, ByVal covLvl As Int16, ByVal effDate As Date) Implements ILodgementService.Lod_CovenantBreakdown_Delete
            ' The covenant code, covLvl and effDate are sent as three separate values, in this
            ' order.
            Channel.Lod_CovenantBreakdown_Delete(txtCovenantCode, covLvl, effDate)
        End Sub

        Public Sub Lod_CovenantsAdvisorRefMapping_Delete(ByVal txtCovenantCode As String, ByVal agentCode As String) Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_Delete
            Channel.Lod_CovenantsAdvisorRefMapping_Delete(txtCovenantCode, agentCode)
        End Sub

        Public Function Lod_Main_Get(ByVal CmbAgentCode As String, ByVal txtAccPolicyNo As String, ByVal CmbStockCode As String, ByVal dtpLodgeDateFr As String, ByVal dtpLodgeDateTo As String) As DsProAgyBo.Lod_MainDataTable Implements ILodgementService.Lod_Main_Get
            Return Channel.Lod_Main_Get(CmbAgentCode, txtAccPolicyNo, CmbStockCode, dtpLodgeDateFr, dtpLodgeDateTo)
        End Function

        Public Sub Lod_Main_Insert(ByVal DtAgentLod As DsProAgyBo.Lod_MainDataTable) Implements ILodgementService.Lod_Main_Insert
            ' The whole table is serialized and sent in one message. A large table makes one large
            ' request, bounded by the message-size limits of the binding in use.
            Channel.Lod_Main_Insert(DtAgentLod)
        End Sub

        Public Sub Lod_Main_Delete(ByVal row As String, ByVal AccPolicyNo As String, ByVal ProductCode As String) Implements ILodgementService.Lod_Main_Delete
            ' All three arguments are strings and are forwarded positionally. Swapping two of them
            ' still compiles.
            Channel.Lod_Main_Delete(row, AccPolicyNo, ProductCode)
        End Sub

        Public Sub Lod_TranUpload_Update(ByVal dt As DsProAgyBo.Lod_TranUploadDataTable) Implements ILodgementService.Lod_TranUpload_Update
            ' As with Lod_Main_Insert, the entire table goes in a single request.
            Channel.Lod_TranUpload_Update(dt)
        End Sub

        Public Sub Lod_PerformMatching() Implements ILodgementService.Lod_PerformMatching
            ' This operation takes no arguments and returns nothing. The caller sees its effect
            ' only by querying again, for example through Lod_TranUpload_Get.
            Channel.Lod_PerformMatching()
        End Sub

        Public Function Lod_TranUpload_Get(ByVal dtpUploadDateFr As String, ByVal dtpUploadDateTo As String, ByVal txtAccPolicyNo As String, ByVal CmbAgentCode As String, ByVal CmbFundGrp As String, ByVal CmbStockCode As String, ByVal cmbStatus As String) As DsProAgyBo.pvGetLodTranUploadPaidStatusDataTable Implements ILodgementService.Lod_TranUpload_Get
            ' The seven string filters are forwarded in the order the interface declares. Because
            ' they share one type, a misplaced argument still compiles and is sent in the wrong
            ' slot.
            Return Channel.Lod_TranUpload_Get(dtpUploadDateFr, dtpUploadDateTo, txtAccPolicyNo, CmbAgentCode, CmbFundGrp, CmbStockCode, cmbStatus)
        End Function

        Public Sub Lod_TranUpload_Delete(ByVal LodID As Integer) Implements ILodgementService.Lod_TranUpload_Delete
            ' LodID is an Integer and the call returns nothing. Whether a row matched is not
            ' reported back.
            Channel.Lod_TranUpload_Delete(LodID)
        End Sub

        Public Sub Lod_PerformReMatchingByID(ByVal vdt_DataSource As String) Implements ILodgementService.Lod_PerformReMatchingByID
            ' vdt_DataSource is forwarded as it is, with no parsing on the client.
            Channel.Lod_PerformReMatchingByID(vdt_DataSource)
        End Sub

    End Class

End Namespace
