' Stand-in for the application server's LodgementService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Lodgement

Namespace Services

    Partial Public Class LodgementService
        Implements ILodgementService

        Public Function Lod_Covenants_GetByFilter(ByVal m_CovenantCode As String, ByVal p2 As String) As DsProAgyBo.Lod_CovenantsDataTable Implements ILodgementService.Lod_Covenants_GetByFilter
            ' An empty covenant code lists every covenant.
            Return Rows(New DsProAgyBo.Lod_CovenantsDataTable, "CovenantCode", KeyOrAll(m_CovenantCode))
        End Function

        Public Function Lod_CovenantBreakdown_GetByCovenant(ByVal txtCovenantCode As String) As DsProAgyBo.Lod_CovenantBreakdownDataTable Implements ILodgementService.Lod_CovenantBreakdown_GetByCovenant
            Return Rows(New DsProAgyBo.Lod_CovenantBreakdownDataTable)
        End Function

        Public Function Lod_CovenantsAdvisorRefMapping_GetByCovenant(ByVal txtCovenantCode As String) As DataTable Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_GetByCovenant
            Return New DataTable("Lod_CovenantsAdvisorRefMapping_GetByCovenant")
        End Function

        Public Sub Lod_CovenantsAdvisorRefMapping_Update(ByVal DT_CovAgentMap As DsProAgyBo.Lod_CovenantsAdvisorRefMappingDataTable) Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_Update
            Save(DT_CovAgentMap)
        End Sub

        Public Sub Lod_CovenantBreakdown_Update(ByVal DT_CovBreakdown As DsProAgyBo.Lod_CovenantBreakdownDataTable) Implements ILodgementService.Lod_CovenantBreakdown_Update
            Save(DT_CovBreakdown)
        End Sub

        Public Sub Lod_Covenants_Update(ByVal DT_Covenant As DsProAgyBo.Lod_CovenantsDataTable, ByVal bNewRow As Boolean) Implements ILodgementService.Lod_Covenants_Update
            Save(DT_Covenant)
        End Sub

        Public Function CheckIfCovenantCodeExist(ByVal covenantCode As String) As Boolean Implements ILodgementService.CheckIfCovenantCodeExist
            Return False
        End Function

        Public Sub Lod_InsertAgentMasterSpecialSdf(ByVal covenantCode As String) Implements ILodgementService.Lod_InsertAgentMasterSpecialSdf
        End Sub

        Public Sub Lod_CovenantBreakdown_Delete(ByVal txtCovenantCode As String, ByVal covLvl As Int16, ByVal effDate As Date) Implements ILodgementService.Lod_CovenantBreakdown_Delete
        End Sub

        Public Sub Lod_CovenantsAdvisorRefMapping_Delete(ByVal txtCovenantCode As String, ByVal agentCode As String) Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_Delete
        End Sub

        Public Function Lod_Main_Get(ByVal CmbAgentCode As String, ByVal txtAccPolicyNo As String, ByVal CmbStockCode As String, ByVal dtpLodgeDateFr As String, ByVal dtpLodgeDateTo As String) As DsProAgyBo.Lod_MainDataTable Implements ILodgementService.Lod_Main_Get
            Return Rows(New DsProAgyBo.Lod_MainDataTable)
        End Function

        Public Sub Lod_Main_Insert(ByVal DtAgentLod As DsProAgyBo.Lod_MainDataTable) Implements ILodgementService.Lod_Main_Insert
            Save(DtAgentLod)
        End Sub

        Public Sub Lod_Main_Delete(ByVal row As String, ByVal p2 As String, ByVal p3 As String) Implements ILodgementService.Lod_Main_Delete
        End Sub

        Public Sub Lod_TranUpload_Update(ByVal dt As DsProAgyBo.Lod_TranUploadDataTable) Implements ILodgementService.Lod_TranUpload_Update
            Save(dt)
        End Sub

        Public Sub Lod_PerformMatching() Implements ILodgementService.Lod_PerformMatching
        End Sub

        Public Function Lod_TranUpload_Get(ByVal dtpUploadDateFr As String, ByVal dtpUploadDateTo As String, ByVal txtAccPolicyNo As String, ByVal CmbAgentCode As String, ByVal CmbFundGrp As String, ByVal CmbStockCode As String, ByVal cmbStatus As String) As DsProAgyBo.pvGetLodTranUploadPaidStatusDataTable Implements ILodgementService.Lod_TranUpload_Get
            ' The uploaded lodgements of the agent, fund, stock and status chosen (empty or %% for all), uploaded
            ' in the date range, whose policy number holds the text typed; Rematch is the user's tick, unset.
            Dim result As DsProAgyBo.pvGetLodTranUploadPaidStatusDataTable = ListRows(New DsProAgyBo.pvGetLodTranUploadPaidStatusDataTable, "qAgentCode", KeyOrAll(CmbAgentCode), "qFundCode", KeyOrAll(CmbFundGrp), "qStockCode", KeyOrAll(CmbStockCode), "Status", KeyOrAll(cmbStatus))
            If Not result.Columns.Contains("Rematch") Then result.Columns.Add("Rematch", GetType(Boolean)).DefaultValue = False
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If IsDBNull(row("Rematch")) Then row("Rematch") = False
                If Not Text(row("AccPolicyNo")).ToUpper().Contains(Text(txtAccPolicyNo).Trim().ToUpper()) OrElse Not InRange(row, "KeyInDate", CDate(dtpUploadDateFr), CDate(dtpUploadDateTo)) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Sub Lod_TranUpload_Delete(ByVal p1 As Integer) Implements ILodgementService.Lod_TranUpload_Delete
            Delete("pvGetLodTranUploadPaidStatus", "LodID", p1.ToString())
        End Sub

        Public Sub Lod_PerformReMatchingByID(ByVal vdt_DataSource As String) Implements ILodgementService.Lod_PerformReMatchingByID
        End Sub

    End Class

End Namespace
