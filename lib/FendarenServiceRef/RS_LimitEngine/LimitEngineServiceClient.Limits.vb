' Stand-in for the LimitEngineService client of the RS_LimitEngine service reference (more operations).
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_LimitEngine

    Partial Public Class LimitEngineServiceClient

        ''' <summary>
        ''' Every member of this class forwards its arguments unchanged to Channel, the proxy
        ''' ClientBase builds for ILimitEngineService. The first call opens the channel if it is not
        ''' yet open. Once the channel faults, later calls throw until the client is aborted and
        ''' replaced. This Sub still blocks for the reply because its operation is not one-way.
        ''' </summary>
        Public Sub GenRadarAuditAttributes(ByVal iOption As Integer) Implements ILimitEngineService.GenRadarAuditAttributes
            Channel.GenRadarAuditAttributes(iOption)
        End Sub

        ''' <summary>
        ''' The five strings pass straight through in the contract's order. Swapping two of them
        ''' still compiles but sends the values to the wrong service parameters.
        ''' </summary>
        Public Function GetBreachAprTrnByAdditionalLimitByDealerByComplianceAssetClassByType(ByVal KeyInBy As String, ByVal ComplianceAssetClass As String, ByVal BreachType As String, ByVal Status As String, ByVal ProductType As String) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByAdditionalLimitByDealerByComplianceAssetClassByType
            Return Channel.GetBreachAprTrnByAdditionalLimitByDealerByComplianceAssetClassByType(KeyInBy, ComplianceAssetClass, BreachType, Status, ProductType)
        End Function

        Public Function GetBreachAprTrnByAdditionalLimitRequestList(ByVal TradeDate As Date) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByAdditionalLimitRequestList
            Return Channel.GetBreachAprTrnByAdditionalLimitRequestList(TradeDate)
        End Function

        ''' <summary>
        ''' The typed table is deserialized from the reply, so its rows belong to a new table owned
        ''' by the caller.
        ''' </summary>
        Public Function GetBreachAprTrnByBreachID(ByVal qBreachID As String) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByBreachID
            Return Channel.GetBreachAprTrnByBreachID(qBreachID)
        End Function

        Public Function GetBreachAprTrnByProductType_TradeDate(ByVal ProductType As String, ByVal TradeDate As Date) As DsProRskMo._FoAAABreachAprTrnDataTable Implements ILimitEngineService.GetBreachAprTrnByProductType_TradeDate
            Return Channel.GetBreachAprTrnByProductType_TradeDate(ProductType, TradeDate)
        End Function

        Public Function GetBreachDetailByBreachID(ByVal qBreachID As String) As DsProRskMo._FoAAABreachDetailTrnDataTable Implements ILimitEngineService.GetBreachDetailByBreachID
            Return Channel.GetBreachDetailByBreachID(qBreachID)
        End Function

        ''' <summary>
        ''' dtSource is ByVal, so the service works on a serialized copy and the caller's table is
        ''' left unchanged. Results come only through the returned DataTable.
        ''' </summary>
        Public Function GetBreachDetails_DataTable(ByVal dtSource As DataTable, ByVal qStockCode As String, ByVal TranMode As String, ByVal OrderAllo As String, ByVal SettleLeg As Integer, ByVal ProductType As String) As DataTable Implements ILimitEngineService.GetBreachDetails_DataTable
            Return Channel.GetBreachDetails_DataTable(dtSource, qStockCode, TranMode, OrderAllo, SettleLeg, ProductType)
        End Function

        Public Function GetBreachDetails_Transaction(ByVal qFundCode As String, ByVal qStockCode As String, ByVal Amount As Double, ByVal TranMode As String, ByVal OrderAllo As String, ByVal SettleLeg As Integer, ByVal iOption As Integer, ByVal TempTranID As String) As DataTable Implements ILimitEngineService.GetBreachDetails_Transaction
            Return Channel.GetBreachDetails_Transaction(qFundCode, qStockCode, Amount, TranMode, OrderAllo, SettleLeg, iOption, TempTranID)
        End Function

        Public Function GetDealerFOTotal(ByVal qFundCode As String, ByVal qStockCode As String, ByVal qCPCode As String, ByVal TotalType As String, ByVal KeyInBy As String, ByVal OrderAllo As String) As Double Implements ILimitEngineService.GetDealerFOTotal
            Return Channel.GetDealerFOTotal(qFundCode, qStockCode, qCPCode, TotalType, KeyInBy, OrderAllo)
        End Function

        Public Function GetDealerLimit_SBL(ByVal TradeDate As Date, ByVal U_ID As String, ByVal qStockCode As String, ByVal qCPCode As String) As Double Implements ILimitEngineService.GetDealerLimit_SBL
            Return Channel.GetDealerLimit_SBL(TradeDate, U_ID, qStockCode, qCPCode)
        End Function

        Public Function GetFEALimit(ByVal qFundCode As String, ByVal TradeDate As Date) As DataTable Implements ILimitEngineService.GetFEALimit
            Return Channel.GetFEALimit(qFundCode, TradeDate)
        End Function

        Public Function GetFoTempWorkingTrnBySectionID(ByVal qSectionID As String) As DsProRskMo.FoTempWorkingTrnDataTable Implements ILimitEngineService.GetFoTempWorkingTrnBySectionID
            Return Channel.GetFoTempWorkingTrnBySectionID(qSectionID)
        End Function

        Public Function GetFoTempWorkingTrnByTempTrnID(ByVal qTempTrnID As String) As DsProRskMo.FoTempWorkingTrnDataTable Implements ILimitEngineService.GetFoTempWorkingTrnByTempTrnID
            Return Channel.GetFoTempWorkingTrnByTempTrnID(qTempTrnID)
        End Function

        ''' <summary>
        ''' bBreach and dRuleMax are ByRef in both the contract and this call, so the values the
        ''' service sets come back through them. The function's own result is a separate Double.
        ''' </summary>
        Public Function GetLimit(ByRef bBreach As Boolean, ByVal qFundCode As String, ByVal qStockCode As String, ByVal BuySell As String, ByVal OrderAllo As String, ByVal SettleLength As Integer, ByVal iOption As Integer, ByRef dRuleMax As Double) As Double Implements ILimitEngineService.GetLimit
            Return Channel.GetLimit(bBreach, qFundCode, qStockCode, BuySell, OrderAllo, SettleLength, iOption, dRuleMax)
        End Function

        ''' <summary>
        ''' The result is a typed sp_LimitEngineDataTable, whose rows expose Available_Limit as a
        ''' property and qFundCode and LimitType only by column name.
        ''' </summary>
        Public Function GetLimit_Batch(ByVal OrderAllo As String, ByVal Amount As Double) As DsProRskMo.sp_LimitEngineDataTable Implements ILimitEngineService.GetLimit_Batch
            Return Channel.GetLimit_Batch(OrderAllo, Amount)
        End Function

        ''' <summary>
        ''' Being ByRef, dt is replaced by the table carried in the reply. Another variable still
        ''' pointing at the old table does not see the service's result.
        ''' </summary>
        Public Sub GetLimit_Batch_Cash(ByRef dt As DataTable) Implements ILimitEngineService.GetLimit_Batch_Cash
            Channel.GetLimit_Batch_Cash(dt)
        End Sub

        ''' <summary>
        ''' All outputs arrive through sVeto, iTenor, dThreshold and dRuleMax. Whatever they held
        ''' before the call is replaced by the reply's values.
        ''' </summary>
        Public Sub GetLimit_Cash(ByVal qFundCode As String, ByVal qStockCode As String, ByRef sVeto As String, ByRef iTenor As Integer, ByRef dThreshold As Double, ByRef dRuleMax As Double, ByVal TempTranID As String) Implements ILimitEngineService.GetLimit_Cash
            Channel.GetLimit_Cash(qFundCode, qStockCode, sVeto, iTenor, dThreshold, dRuleMax, TempTranID)
        End Sub

        Public Function GetPriceLimitByStock_TranType(ByVal qStockCode As String, ByVal TranType As String) As Double Implements ILimitEngineService.GetPriceLimitByStock_TranType
            Return Channel.GetPriceLimitByStock_TranType(qStockCode, TranType)
        End Function

        ''' <summary>
        ''' Returns a table type from DsProGenBo, not from DsProRskMo like the other table results
        ''' here.
        ''' </summary>
        Public Function GetRadarAuditTrn(ByVal qCompanyID As String) As DsProGenBo._RadarAuditTrnDataTable Implements ILimitEngineService.GetRadarAuditTrn
            Return Channel.GetRadarAuditTrn(qCompanyID)
        End Function

        Public Function GetSBLUnitLimitByFundStock(ByVal qFundCode As String, ByVal qStockCode As String) As Double Implements ILimitEngineService.GetSBLUnitLimitByFundStock
            Return Channel.GetSBLUnitLimitByFundStock(qFundCode, qStockCode)
        End Function

        ''' <summary>
        ''' ProductType is Optional here as in the contract, both defaulting to an empty string.
        ''' Calls on the class and calls through ILimitEngineService therefore send the same value
        ''' when it is omitted.
        ''' </summary>
        Public Function GetVetoByFundStock(ByVal qFundCode As String, ByVal qStockCode As String, ByRef sVetoErr As String, Optional ByVal ProductType As String = "") As Boolean Implements ILimitEngineService.GetVetoByFundStock
            Return Channel.GetVetoByFundStock(qFundCode, qStockCode, sVetoErr, ProductType)
        End Function

        Public Function UTFComplianceCheck(ByVal AccountCode As String, ByVal qFundCode As String, ByVal qTrnCode As String, ByVal ValueDate As Date, ByVal Amount As Double, ByVal Units As Double) As DataTable Implements ILimitEngineService.UTFComplianceCheck
            Return Channel.UTFComplianceCheck(AccountCode, qFundCode, qTrnCode, ValueDate, Amount, Units)
        End Function

        ''' <summary>
        ''' The table is sent ByVal and the Sub returns nothing, so row states on the caller's table
        ''' stay as they were. Calling AcceptChanges afterwards is left to the caller.
        ''' </summary>
        Public Sub UpdateBreachAprTrn(ByVal dt As DsProRskMo._FoAAABreachAprTrnDataTable) Implements ILimitEngineService.UpdateBreachAprTrn
            Channel.UpdateBreachAprTrn(dt)
        End Sub

        ''' <summary>
        ''' Detail rows travel the same way: ByVal, with no data returned.
        ''' </summary>
        Public Sub UpdateBreachDetailTrn(ByVal dt As DsProRskMo._FoAAABreachDetailTrnDataTable) Implements ILimitEngineService.UpdateBreachDetailTrn
            Channel.UpdateBreachDetailTrn(dt)
        End Sub

    End Class

End Namespace
