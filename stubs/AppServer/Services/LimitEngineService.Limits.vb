' Stand-in for the application server's LimitEngineService (more operations): answers from the in-memory store.
Imports FendarenServiceRef.RS_LimitEngine

Namespace Services

    Partial Public Class LimitEngineService

        Public Sub GenRadarAuditAttributes(ByVal iOption As Integer) Implements ILimitEngineService.GenRadarAuditAttributes
        End Sub

        Public Function GetBreachAprTrnByAdditionalLimitByDealerByComplianceAssetClassByType(ByVal KeyInBy As String, ByVal ComplianceAssetClass As String, ByVal BreachType As String, ByVal Status As String, ByVal ProductType As String) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByAdditionalLimitByDealerByComplianceAssetClassByType
            Return Filtered(New DsProRskMo._FoAAABreachAprTrnDataTable, "KeyInBy", KeyInBy, "BreachType", BreachType, "ApprovalFlag", Status, "qProductType", ProductType)
        End Function

        Public Function GetBreachAprTrnByAdditionalLimitRequestList(ByVal TradeDate As Date) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByAdditionalLimitRequestList
            ' The requests still waiting (P): an approved (A) or rejected (C) request leaves the list.
            Return Filtered(New DsProRskMo._FoAAABreachAprTrnDataTable, "BreachType", "DAL", "TradeDate", TradeDate.Date, "ApprovalFlag", "P")
        End Function

        Public Function GetBreachAprTrnByBreachID(ByVal qBreachID As String) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByBreachID
            Return Filtered(New DsProRskMo._FoAAABreachAprTrnDataTable, "qBreachID", qBreachID)
        End Function

        Public Function GetBreachAprTrnByProductType_TradeDate(ByVal ProductType As String, ByVal TradeDate As Date) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByProductType_TradeDate
            Return Filtered(New DsProRskMo._FoAAABreachAprTrnDataTable, "qProductType", If(ProductType = "", Nothing, ProductType), "TradeDate", TradeDate.Date)
        End Function

        Public Function GetBreachDetailByBreachID(ByVal qBreachID As String) As DsProRskMo._FoAAABreachDetailTrnDataTable Implements ILimitEngineService.GetBreachDetailByBreachID
            Return Filtered(New DsProRskMo._FoAAABreachDetailTrnDataTable, "qBreachID", qBreachID)
        End Function

        Public Function GetBreachDetails_DataTable(ByVal dtSource As DataTable, ByVal qStockCode As String, ByVal TranMode As String, ByVal OrderAllo As String, ByVal SettleLeg As Integer, ByVal ProductType As String) As DataTable Implements ILimitEngineService.GetBreachDetails_DataTable
            Return BreachDetails(dtSource, Nothing, qStockCode, 0)
        End Function

        Public Function GetBreachDetails_Transaction(ByVal qFundCode As String, ByVal qStockCode As String, ByVal Amount As Double, ByVal TranMode As String, ByVal OrderAllo As String, ByVal SettleLeg As Integer, ByVal iOption As Integer, ByVal TempTranID As String) As DataTable Implements ILimitEngineService.GetBreachDetails_Transaction
            Return BreachDetails(Nothing, qFundCode, qStockCode, Amount)
        End Function

        Public Function GetDealerFOTotal(ByVal qFundCode As String, ByVal qStockCode As String, ByVal qCPCode As String, ByVal TotalType As String, ByVal KeyInBy As String, ByVal OrderAllo As String) As Double Implements ILimitEngineService.GetDealerFOTotal
            Return DealerTotal(qFundCode, qStockCode, TotalType, KeyInBy)
        End Function

        Public Function GetDealerLimit_SBL(ByVal TradeDate As Date, ByVal U_ID As String, ByVal qStockCode As String, ByVal qCPCode As String) As Double Implements ILimitEngineService.GetDealerLimit_SBL
            Return DealerLimit(U_ID, "SBL")
        End Function

        Public Function GetFEALimit(ByVal qFundCode As String, ByVal TradeDate As Date) As DataTable Implements ILimitEngineService.GetFEALimit
            Return StoreRows("FEALimit", "qFundCode", qFundCode)
        End Function

        Public Function GetFoTempWorkingTrnBySectionID(ByVal qSectionID As String) As DsProRskMo.FoTempWorkingTrnDataTable Implements ILimitEngineService.GetFoTempWorkingTrnBySectionID
            Return Rows(New DsProRskMo.FoTempWorkingTrnDataTable, "qSectionID", qSectionID)
        End Function

        Public Function GetFoTempWorkingTrnByTempTrnID(ByVal qTempTrnID As String) As DsProRskMo.FoTempWorkingTrnDataTable Implements ILimitEngineService.GetFoTempWorkingTrnByTempTrnID
            Return Rows(New DsProRskMo.FoTempWorkingTrnDataTable, "qTempTrnID", qTempTrnID)
        End Function

        Public Function GetLimit(ByRef bBreach As Boolean, ByVal qFundCode As String, ByVal qStockCode As String, ByVal BuySell As String, ByVal OrderAllo As String, ByVal SettleLength As Integer, ByVal iOption As Integer, ByRef dRuleMax As Double) As Double Implements ILimitEngineService.GetLimit
            Return AvailableLimit(qFundCode, qStockCode, 0, bBreach, dRuleMax)
        End Function

        Public Function GetLimit_Batch(ByVal OrderAllo As String, ByVal Amount As Double) As DsProRskMo.sp_LimitEngineDataTable Implements ILimitEngineService.GetLimit_Batch
            Return BatchLimit(New DsProRskMo.sp_LimitEngineDataTable, Amount)
        End Function

        Public Sub GetLimit_Batch_Cash(ByRef dt As DataTable) Implements ILimitEngineService.GetLimit_Batch_Cash
            CashLimits(dt)
        End Sub

        Public Sub GetLimit_Cash(ByVal qFundCode As String, ByVal qStockCode As String, ByRef sVeto As String, ByRef iTenor As Integer, ByRef dThreshold As Double, ByRef dRuleMax As Double, ByVal TempTranID As String) Implements ILimitEngineService.GetLimit_Cash
            CashLimit(qFundCode, qStockCode, sVeto, iTenor, dThreshold, dRuleMax)
        End Sub

        Public Function GetPriceLimitByStock_TranType(ByVal qStockCode As String, ByVal TranType As String) As Double Implements ILimitEngineService.GetPriceLimitByStock_TranType
            Return PriceLimit(qStockCode, TranType)
        End Function

        Public Function GetRadarAuditTrn(ByVal qCompanyID As String) As DsProGenBo._RadarAuditTrnDataTable Implements ILimitEngineService.GetRadarAuditTrn
            Return WideRows(New DsProGenBo._RadarAuditTrnDataTable, "qCompanyID", qCompanyID)
        End Function

        Public Function GetSBLUnitLimitByFundStock(ByVal qFundCode As String, ByVal qStockCode As String) As Double Implements ILimitEngineService.GetSBLUnitLimitByFundStock
            Return AvailableLimit(qFundCode, qStockCode, 0, False, 0)
        End Function

        Public Function GetVetoByFundStock(ByVal qFundCode As String, ByVal qStockCode As String, ByRef sVetoErr As String, Optional ByVal ProductType As String = "") As Boolean Implements ILimitEngineService.GetVetoByFundStock
            Return Veto(qFundCode, qStockCode, sVetoErr)
        End Function

        Public Function UTFComplianceCheck(ByVal AccountCode As String, ByVal qFundCode As String, ByVal qTrnCode As String, ByVal ValueDate As Date, ByVal Amount As Double, ByVal Units As Double) As DataTable Implements ILimitEngineService.UTFComplianceCheck
            Return BreachDetails(Nothing, qFundCode, Nothing, Amount)
        End Function

        Public Sub UpdateBreachAprTrn(ByVal dt As DsProRskMo._FoAAABreachAprTrnDataTable) Implements ILimitEngineService.UpdateBreachAprTrn
            Save(dt)
        End Sub

        Public Sub UpdateBreachDetailTrn(ByVal dt As DsProRskMo._FoAAABreachDetailTrnDataTable) Implements ILimitEngineService.UpdateBreachDetailTrn
            Save(dt)
        End Sub

    End Class

End Namespace
