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
            Return Rows(New DsProAgyBo.Lod_CovenantBreakdownDataTable, "CovenantCode", txtCovenantCode)
        End Function

        Public Function Lod_CovenantsAdvisorRefMapping_GetByCovenant(ByVal txtCovenantCode As String) As DataTable Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_GetByCovenant
            ' The agents mapped to the covenant (a plain table named after the operation).
            Dim result As DataTable = Listing("Lod_CovenantsAdvisorRefMapping", "CovenantCode", txtCovenantCode)
            result.TableName = "Lod_CovenantsAdvisorRefMapping_GetByCovenant"
            Return result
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
            Return Rows(New DsProAgyBo.Lod_CovenantsDataTable, "CovenantCode", covenantCode).Rows.Count > 0
        End Function

        Public Sub Lod_InsertAgentMasterSpecialSdf(ByVal covenantCode As String) Implements ILodgementService.Lod_InsertAgentMasterSpecialSdf
            ' Plain stand-in: the real server regenerates the agents' special commission sharing
            ' rates (_AgentMasterSpecialSdf) from the covenant's breakdown by its own rules (asset
            ' classes, fund categories, calculation basis), which are not here.
        End Sub

        Public Sub Lod_CovenantBreakdown_Delete(ByVal txtCovenantCode As String, ByVal covLvl As Int16, ByVal effDate As Date) Implements ILodgementService.Lod_CovenantBreakdown_Delete
            ' The covenant's breakdown level of that effective date.
            Delete("Lod_CovenantBreakdown", "CovenantCode", txtCovenantCode, "Level", CInt(covLvl), "EffectiveDate", effDate)
        End Sub

        Public Sub Lod_CovenantsAdvisorRefMapping_Delete(ByVal txtCovenantCode As String, ByVal agentCode As String) Implements ILodgementService.Lod_CovenantsAdvisorRefMapping_Delete
            Delete("Lod_CovenantsAdvisorRefMapping", "CovenantCode", txtCovenantCode, "AgentCode", agentCode)
        End Sub

        Public Function Lod_Main_Get(ByVal CmbAgentCode As String, ByVal txtAccPolicyNo As String, ByVal CmbStockCode As String, ByVal dtpLodgeDateFr As String, ByVal dtpLodgeDateTo As String) As DsProAgyBo.Lod_MainDataTable Implements ILodgementService.Lod_Main_Get
            ' The lodgements of the agent, account/policy number and product (empty or %% for all),
            ' keyed in (lodged) from the first date to the second (either empty for no bound).
            Dim since As Date = If(IsDate(dtpLodgeDateFr), CDate(dtpLodgeDateFr), Date.MinValue)
            Dim upTo As Date = If(IsDate(dtpLodgeDateTo), CDate(dtpLodgeDateTo), Date.MaxValue.AddDays(-1))
            Return RowsWhere(New DsProAgyBo.Lod_MainDataTable, Function(row) Matches(row, {"AgentCode", KeyOrAll(CmbAgentCode), "AccPolicyNo", KeyOrAll(txtAccPolicyNo), "ProductCode", KeyOrAll(CmbStockCode)}) AndAlso InRange(row, "KeyInDate", since, upTo))
        End Function

        Public Sub Lod_Main_Insert(ByVal DtAgentLod As DsProAgyBo.Lod_MainDataTable) Implements ILodgementService.Lod_Main_Insert
            Save(DtAgentLod)
        End Sub

        Public Sub Lod_Main_Delete(ByVal row As String, ByVal AccPolicyNo As String, ByVal ProductCode As String) Implements ILodgementService.Lod_Main_Delete
            ' The agent's lodgement of the account/policy number and product (agent code, policy number, product code).
            Delete("Lod_Main", "AgentCode", row, "AccPolicyNo", AccPolicyNo, "ProductCode", ProductCode)
        End Sub

        Public Sub Lod_TranUpload_Update(ByVal dt As DsProAgyBo.Lod_TranUploadDataTable) Implements ILodgementService.Lod_TranUpload_Update
            Save(dt)
        End Sub

        Public Sub Lod_PerformMatching() Implements ILodgementService.Lod_PerformMatching
            ' Each pending upload (saved and listed) is matched to the agent lodgement of its
            ' account/policy number and product: it takes the lodgement's agent, covenant and fund,
            ' the match date and status M. An upload with no lodgement stays pending.
            For Each tableName As String In {"Lod_TranUpload", "pvGetLodTranUploadPaidStatus"}
                For Each upload As DataRow In Table(tableName).Select().Where(Function(r) r.Table.Columns.Contains("Status") AndAlso Same(r("Status"), "P"))
                    MatchUpload(upload)
                Next
            Next
        End Sub

        ''' <summary>Gives the upload the agent, covenant and fund of its policy's lodgement, the match date and status M.</summary>
        Private Shared Sub MatchUpload(ByVal upload As DataRow)
            If Not upload.Table.Columns.Contains("AccPolicyNo") OrElse Not upload.Table.Columns.Contains("qStockCode") Then Return
            Dim lodgements As DsProAgyBo.Lod_MainDataTable = Rows(New DsProAgyBo.Lod_MainDataTable, "AccPolicyNo", Text(upload("AccPolicyNo")), "ProductCode", Text(upload("qStockCode")))
            If lodgements.Rows.Count = 0 Then Return
            For Each pair As String() In {({"qAgentCode", "AgentCode"}), ({"CovenantCode", "CovenantCode"}), ({"qFundCode", "qFundCode"})}
                If Not upload.Table.Columns.Contains(pair(0)) Then upload.Table.Columns.Add(pair(0), GetType(String))
                upload(pair(0)) = ToType(lodgements.Rows(0)(pair(1)), upload.Table.Columns(pair(0)).DataType)
            Next
            If Not upload.Table.Columns.Contains("MatchDate") Then upload.Table.Columns.Add("MatchDate", GetType(String))
            upload("MatchDate") = ToType(Calendar.BizDate(0, 0), upload.Table.Columns("MatchDate").DataType)
            upload("Status") = "M"
            upload.Table.AcceptChanges()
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

        Public Sub Lod_TranUpload_Delete(ByVal LodID As Integer) Implements ILodgementService.Lod_TranUpload_Delete
            Delete("pvGetLodTranUploadPaidStatus", "LodID", LodID.ToString())
        End Sub

        Public Sub Lod_PerformReMatchingByID(ByVal vdt_DataSource As String) Implements ILodgementService.Lod_PerformReMatchingByID
            ' The upload of that LodID is matched again to its policy's lodgement as it stands now
            ' (its agent, covenant and fund); the payments the real server reverses for it are not here.
            For Each upload As DataRow In Table("pvGetLodTranUploadPaidStatus").Select().Where(Function(r) r.Table.Columns.Contains("LodID") AndAlso Same(r("LodID"), vdt_DataSource))
                MatchUpload(upload)
            Next
        End Sub

    End Class

End Namespace
