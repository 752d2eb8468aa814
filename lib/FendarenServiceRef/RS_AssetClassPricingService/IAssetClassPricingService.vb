' Stand-in for the AssetClassPricingService service contract of the RS_AssetClassPricingService service reference.
Imports System.ServiceModel

Namespace RS_AssetClassPricingService

    <ServiceContract()>
    Partial Public Interface IAssetClassPricingService
        ''' <summary>
        ''' Each member below is a request-reply operation, so even for a Sub such as this one the
        ''' caller blocks until the service answers, and a service fault reaches the caller. Because
        ''' sError is ByRef, WCF sends its value in and puts the value returned by the service back
        ''' into the caller's variable after the call.
        ''' </summary>
        <OperationContract()>
        Sub AssignFundToPool(ByVal DTPoolID As DsProGenAc.BoAAAACFundPoolAssignedDataTable, ByRef sError As String)
        <OperationContract()>
        Function ChangeTrnNStgyValDate(ByVal Items As String(), ByVal CurrValDate As Date, ByVal NewValDate As Date, ByVal SelectBy As String) As Boolean
        ''' <summary>
        ''' FundList and DateList arrive as single strings rather than arrays, so their list format
        ''' is settled between caller and service outside this contract. sMesg comes back from the
        ''' service the same way sError does in AssignFundToPool.
        ''' </summary>
        <OperationContract()>
        Function CloseACPricingByFund(ByVal FundList As String, ByVal DateList As String, ByRef sMesg As String, ByVal ValDate As Date, ByVal PoolID As String, ByVal PoolNo As Integer) As Boolean
        <OperationContract()>
        Function CreateTrnNStrategy(ByVal uFundCode As String, ByVal LastValDate As Date, ByVal ValDate As Date) As Boolean
        <OperationContract()>
        Sub DeletePoolIDAssign(ByVal qPoolID As String, ByVal qFundCode As String)
        <OperationContract()>
        Sub DeleteuFund(ByVal uFundCode As String)
        ''' <summary>
        ''' GetACPricingTrn and GetACPricingTrnMain take the same arguments and return the same
        ''' table type, but they are separate operations, so each is dispatched by its own name.
        ''' </summary>
        <OperationContract()>
        Function GetACPricingTrn(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACUnitPricingTrnDataTable
        <OperationContract()>
        Function GetACPricingTrnMain(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACUnitPricingTrnDataTable
        <OperationContract()>
        Function GetAcTrnNStrategy(ByVal ValueDate As Date, ByVal uFundCode As String, ByVal qPoolID As String) As DsProGenAc.pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable
        <OperationContract()>
        Function GetFundStrategy(ByVal StrategyDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACFundStrategyDataTable
        <OperationContract()>
        Function GetPoolDetails(ByVal qPoolID As String, ByVal qFundCode As String) As DsProGenAc.BoAAAACFundPoolAssignedDataTable
        <OperationContract()>
        Function GetPoolID(ByVal qPoolID As String) As DsProGenAc.BoAAAACFundPoolAssignedDataTable
        <OperationContract()>
        Function GetTotPoolNo(ByVal qPoolID As String) As Integer
        <OperationContract()>
        Function GetUFund(ByVal uFundCode As String) As DsProGenAc.aaAAAACFundSdfDataTable
        <OperationContract()>
        Function GetUFundbyFundPoolID(ByVal qPoolID As String) As DsProGenAc.aaAAAACFundSdfDataTable
        <OperationContract()>
        Function GetUFundbyPoolID(ByVal qPoolID As String) As DsProGenAc.aaAAAACFundSdfDataTable
        <OperationContract()>
        Function GetUFundList() As DsProGenAc.aaAAAACFundSdfDataTable
        ''' <summary>
        ''' ProcessInvPool returns an untyped DataTable instead of one of the DsProGenAc tables, so
        ''' the caller gets only the columns the service puts in it. The serializer needs that table
        ''' to carry a TableName.
        ''' </summary>
        <OperationContract()>
        Function ProcessInvPool(ByVal ValueDate As Date, ByVal Recalc As Boolean, ByVal uFundCode As String, ByVal qPoolID As String, ByVal PoolNo As Integer) As DataTable
        <OperationContract()>
        Function ProcessMACPricing(ByVal FundList As String, ByVal ValDate As Date, ByVal PoolNo As Integer, ByRef sMesg As String, ByVal qPoolID As String) As Boolean
        <OperationContract()>
        Sub SaveParamToACTrn(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal FieldName As String, ByVal Value As Double, ByVal IsFund As Boolean)
        ''' <summary>
        ''' Like UpdateUnitNCapital and ProcessMACPricing, this returns both a Boolean and, through
        ''' ByRef sMesg, a message written by the service, so callers should read both after the
        ''' call returns.
        ''' </summary>
        <OperationContract()>
        Function UpdateFundStrategy(ByVal StrategyDate As Date, ByVal DT As DsProGenAc.BoAAAACFundStrategyDataTable, ByVal qPoolID As String, ByRef sMesg As String) As Boolean
        <OperationContract()>
        Sub UpdateuFund(ByVal DTUFund As DsProGenAc.aaAAAACFundSdfDataTable)
        <OperationContract()>
        Function UpdateUnitNCapital(ByVal DT As DsProGenAc.BoAAAACUnitPricingTrnDataTable, ByRef sMesg As String) As Boolean
    End Interface

End Namespace
