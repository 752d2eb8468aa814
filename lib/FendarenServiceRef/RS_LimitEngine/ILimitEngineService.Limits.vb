' Stand-in for the LimitEngineService service contract of the RS_LimitEngine service reference (more operations).
Imports System.ServiceModel

Namespace RS_LimitEngine

    Partial Public Interface ILimitEngineService
        ''' <summary>
        ''' No operation here sets IsOneWay, so every call, Subs included, waits for the service's
        ''' reply, and service-side faults reach the caller as exceptions.
        ''' </summary>
        <OperationContract()>
        Sub GenRadarAuditAttributes(ByVal iOption As Integer)
        ''' <summary>
        ''' Typed approval tables come back deserialized from the reply, so each result is a new
        ''' table, unconnected to any table the client already holds.
        ''' </summary>
        <OperationContract()>
        Function GetBreachAprTrnByAdditionalLimitByDealerByComplianceAssetClassByType(ByVal KeyInBy As String, ByVal ComplianceAssetClass As String, ByVal BreachType As String, ByVal Status As String, ByVal ProductType As String) As DsProRskMo._FoAAABreachAprTrnDataTable
        <OperationContract()>
        Function GetBreachAprTrnByAdditionalLimitRequestList(ByVal TradeDate As Date) As DsProRskMo._FoAAABreachAprTrnDataTable
        <OperationContract()>
        Function GetBreachAprTrnByBreachID(ByVal qBreachID As String) As DsProRskMo._FoAAABreachAprTrnDataTable
        <OperationContract()>
        Function GetBreachAprTrnByProductType_TradeDate(ByVal ProductType As String, ByVal TradeDate As Date) As DsProRskMo._FoAAABreachAprTrnDataTable
        <OperationContract()>
        Function GetBreachDetailByBreachID(ByVal qBreachID As String) As DsProRskMo._FoAAABreachDetailTrnDataTable
        ''' <summary>
        ''' Sends a whole untyped DataTable plus five scalar arguments and receives a separate
        ''' untyped DataTable back.
        ''' </summary>
        <OperationContract()>
        Function GetBreachDetails_DataTable(ByVal dtSource As DataTable, ByVal qStockCode As String, ByVal TranMode As String, ByVal OrderAllo As String, ByVal SettleLeg As Integer, ByVal ProductType As String) As DataTable
        <OperationContract()>
        Function GetBreachDetails_Transaction(ByVal qFundCode As String, ByVal qStockCode As String, ByVal Amount As Double, ByVal TranMode As String, ByVal OrderAllo As String, ByVal SettleLeg As Integer, ByVal iOption As Integer, ByVal TempTranID As String) As DataTable
        <OperationContract()>
        Function GetDealerFOTotal(ByVal qFundCode As String, ByVal qStockCode As String, ByVal qCPCode As String, ByVal TotalType As String, ByVal KeyInBy As String, ByVal OrderAllo As String) As Double
        <OperationContract()>
        Function GetDealerLimit_SBL(ByVal TradeDate As Date, ByVal U_ID As String, ByVal qStockCode As String, ByVal qCPCode As String) As Double
        <OperationContract()>
        Function GetFEALimit(ByVal qFundCode As String, ByVal TradeDate As Date) As DataTable
        <OperationContract()>
        Function GetFoTempWorkingTrnBySectionID(ByVal qSectionID As String) As DsProRskMo.FoTempWorkingTrnDataTable
        <OperationContract()>
        Function GetFoTempWorkingTrnByTempTrnID(ByVal qTempTrnID As String) As DsProRskMo.FoTempWorkingTrnDataTable
        ''' <summary>
        ''' GetLimit returns a Double and also sends back bBreach and dRuleMax. ByRef parameters
        ''' travel in both the request and the reply, so the caller's variables hold the service's
        ''' values afterwards.
        ''' </summary>
        <OperationContract()>
        Function GetLimit(ByRef bBreach As Boolean, ByVal qFundCode As String, ByVal qStockCode As String, ByVal BuySell As String, ByVal OrderAllo As String, ByVal SettleLength As Integer, ByVal iOption As Integer, ByRef dRuleMax As Double) As Double
        <OperationContract()>
        Function GetLimit_Batch(ByVal OrderAllo As String, ByVal Amount As Double) As DsProRskMo.sp_LimitEngineDataTable
        ''' <summary>
        ''' The table travels to the service and, being ByRef, the table carried in the reply is
        ''' assigned back to the caller's variable.
        ''' </summary>
        <OperationContract()>
        Sub GetLimit_Batch_Cash(ByRef dt As DataTable)
        ''' <summary>
        ''' Returns nothing directly: results arrive through the four ByRef parameters sVeto,
        ''' iTenor, dThreshold and dRuleMax, while qFundCode, qStockCode and TempTranID only go out.
        ''' </summary>
        <OperationContract()>
        Sub GetLimit_Cash(ByVal qFundCode As String, ByVal qStockCode As String, ByRef sVeto As String, ByRef iTenor As Integer, ByRef dThreshold As Double, ByRef dRuleMax As Double, ByVal TempTranID As String)
        <OperationContract()>
        Function GetPriceLimitByStock_TranType(ByVal qStockCode As String, ByVal TranType As String) As Double
        <OperationContract()>
        Function GetRadarAuditTrn(ByVal qCompanyID As String) As DsProGenBo._RadarAuditTrnDataTable
        <OperationContract()>
        Function GetSBLUnitLimitByFundStock(ByVal qFundCode As String, ByVal qStockCode As String) As Double
        ''' <summary>
        ''' ProductType defaults to an empty string when omitted, so callers through this interface
        ''' send "" rather than Nothing. sVetoErr returns with the Boolean result.
        ''' </summary>
        <OperationContract()>
        Function GetVetoByFundStock(ByVal qFundCode As String, ByVal qStockCode As String, ByRef sVetoErr As String, Optional ByVal ProductType As String = "") As Boolean
        <OperationContract()>
        Function UTFComplianceCheck(ByVal AccountCode As String, ByVal qFundCode As String, ByVal qTrnCode As String, ByVal ValueDate As Date, ByVal Amount As Double, ByVal Units As Double) As DataTable
        ''' <summary>
        ''' Both update operations take the typed table ByVal and return nothing, so nothing the
        ''' service does to the rows comes back to the caller's table.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBreachAprTrn(ByVal dt As DsProRskMo._FoAAABreachAprTrnDataTable)
        <OperationContract()>
        Sub UpdateBreachDetailTrn(ByVal dt As DsProRskMo._FoAAABreachDetailTrnDataTable)
    End Interface

End Namespace
