' Stand-in for the AssetClassPricingService client of the RS_AssetClassPricingService service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_AssetClassPricingService

    Partial Public Class AssetClassPricingServiceClient
        Inherits ClientBase(Of IAssetClassPricingService)
        Implements IAssetClassPricingService

        ''' <summary>
        ''' Takes the binding and remote address as given and passes them to ClientBase, which
        ''' builds the channel on the first use of Channel. Every method below forwards to that one
        ''' channel. Once the channel faults, later calls on this instance fail, so callers replace
        ''' the client rather than retry on it. They close it when done, or Abort it after a fault.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' sError is passed ByRef through to the channel, so the text the service sends back
        ''' replaces the caller's variable; the table only travels to the service.
        ''' </summary>
        Public Sub AssignFundToPool(ByVal DTPoolID As DsProGenAc.BoAAAACFundPoolAssignedDataTable, ByRef sError As String) Implements IAssetClassPricingService.AssignFundToPool
            Channel.AssignFundToPool(DTPoolID, sError)
        End Sub

        ''' <summary>
        ''' Items goes as one array and SelectBy as a plain string; neither is checked here before
        ''' the call.
        ''' </summary>
        Public Function ChangeTrnNStgyValDate(ByVal Items As String(), ByVal CurrValDate As Date, ByVal NewValDate As Date, ByVal SelectBy As String) As Boolean Implements IAssetClassPricingService.ChangeTrnNStgyValDate
            Return Channel.ChangeTrnNStgyValDate(Items, CurrValDate, NewValDate, SelectBy)
        End Function

        ''' <summary>
        ''' FundList and DateList are single strings, not arrays. sMesg comes third and PoolNo last,
        ''' unlike ProcessMACPricing, so positional calls must follow this order. sMesg comes back
        ''' ByRef.
        ''' </summary>
        Public Function CloseACPricingByFund(ByVal FundList As String, ByVal DateList As String, ByRef sMesg As String, ByVal ValDate As Date, ByVal PoolID As String, ByVal PoolNo As Integer) As Boolean Implements IAssetClassPricingService.CloseACPricingByFund
            Return Channel.CloseACPricingByFund(FundList, DateList, sMesg, ValDate, PoolID, PoolNo)
        End Function

        ''' <summary>
        ''' The Boolean comes straight from the service, with no local check.
        ''' </summary>
        Public Function CreateTrnNStrategy(ByVal uFundCode As String, ByVal LastValDate As Date, ByVal ValDate As Date) As Boolean Implements IAssetClassPricingService.CreateTrnNStrategy
            Return Channel.CreateTrnNStrategy(uFundCode, LastValDate, ValDate)
        End Function

        ''' <summary>
        ''' A Sub, so a failure at the service shows up only as an exception from the channel, such
        ''' as FaultException or CommunicationException.
        ''' </summary>
        Public Sub DeletePoolIDAssign(ByVal qPoolID As String, ByVal qFundCode As String) Implements IAssetClassPricingService.DeletePoolIDAssign
            Channel.DeletePoolIDAssign(qPoolID, qFundCode)
        End Sub

        Public Sub DeleteuFund(ByVal uFundCode As String) Implements IAssetClassPricingService.DeleteuFund
            Channel.DeleteuFund(uFundCode)
        End Sub

        ''' <summary>
        ''' Same parameters and return type as GetACPricingTrnMain below, but a separate operation.
        ''' </summary>
        Public Function GetACPricingTrn(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACUnitPricingTrnDataTable Implements IAssetClassPricingService.GetACPricingTrn
            Return Channel.GetACPricingTrn(uFundCode, ValueDate, qPoolID)
        End Function

        Public Function GetACPricingTrnMain(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACUnitPricingTrnDataTable Implements IAssetClassPricingService.GetACPricingTrnMain
            Return Channel.GetACPricingTrnMain(uFundCode, ValueDate, qPoolID)
        End Function

        ''' <summary>
        ''' Takes ValueDate first, while GetACPricingTrn leads with uFundCode. Returns the
        ''' five-column pBoAAAACUnitPricingTrnSelectACTrnNStrategy table.
        ''' </summary>
        Public Function GetAcTrnNStrategy(ByVal ValueDate As Date, ByVal uFundCode As String, ByVal qPoolID As String) As DsProGenAc.pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable Implements IAssetClassPricingService.GetAcTrnNStrategy
            Return Channel.GetAcTrnNStrategy(ValueDate, uFundCode, qPoolID)
        End Function

        ''' <summary>
        ''' Returns the table type that UpdateFundStrategy later sends back.
        ''' </summary>
        Public Function GetFundStrategy(ByVal StrategyDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACFundStrategyDataTable Implements IAssetClassPricingService.GetFundStrategy
            Return Channel.GetFundStrategy(StrategyDate, qPoolID)
        End Function

        ''' <summary>
        ''' GetPoolDetails and GetPoolID both return the table type that AssignFundToPool sends.
        ''' </summary>
        Public Function GetPoolDetails(ByVal qPoolID As String, ByVal qFundCode As String) As DsProGenAc.BoAAAACFundPoolAssignedDataTable Implements IAssetClassPricingService.GetPoolDetails
            Return Channel.GetPoolDetails(qPoolID, qFundCode)
        End Function

        Public Function GetPoolID(ByVal qPoolID As String) As DsProGenAc.BoAAAACFundPoolAssignedDataTable Implements IAssetClassPricingService.GetPoolID
            Return Channel.GetPoolID(qPoolID)
        End Function

        ''' <summary>
        ''' Its Integer type matches the PoolNo argument of CloseACPricingByFund, ProcessMACPricing
        ''' and ProcessInvPool.
        ''' </summary>
        Public Function GetTotPoolNo(ByVal qPoolID As String) As Integer Implements IAssetClassPricingService.GetTotPoolNo
            Return Channel.GetTotPoolNo(qPoolID)
        End Function

        ''' <summary>
        ''' GetUFund and the three calls after it all return aaAAAACFundSdfDataTable, the type that
        ''' UpdateuFund sends.
        ''' </summary>
        Public Function GetUFund(ByVal uFundCode As String) As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFund
            Return Channel.GetUFund(uFundCode)
        End Function

        Public Function GetUFundbyFundPoolID(ByVal qPoolID As String) As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFundbyFundPoolID
            Return Channel.GetUFundbyFundPoolID(qPoolID)
        End Function

        Public Function GetUFundbyPoolID(ByVal qPoolID As String) As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFundbyPoolID
            Return Channel.GetUFundbyPoolID(qPoolID)
        End Function

        Public Function GetUFundList() As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFundList
            Return Channel.GetUFundList()
        End Function

        ''' <summary>
        ''' The only call here that returns an untyped DataTable, so callers read its columns by
        ''' name without typed row properties.
        ''' </summary>
        Public Function ProcessInvPool(ByVal ValueDate As Date, ByVal Recalc As Boolean, ByVal uFundCode As String, ByVal qPoolID As String, ByVal PoolNo As Integer) As DataTable Implements IAssetClassPricingService.ProcessInvPool
            Return Channel.ProcessInvPool(ValueDate, Recalc, uFundCode, qPoolID, PoolNo)
        End Function

        ''' <summary>
        ''' Here PoolNo precedes sMesg and qPoolID comes last, a different order from
        ''' CloseACPricingByFund; sMesg is returned ByRef.
        ''' </summary>
        Public Function ProcessMACPricing(ByVal FundList As String, ByVal ValDate As Date, ByVal PoolNo As Integer, ByRef sMesg As String, ByVal qPoolID As String) As Boolean Implements IAssetClassPricingService.ProcessMACPricing
            Return Channel.ProcessMACPricing(FundList, ValDate, PoolNo, sMesg, qPoolID)
        End Function

        ''' <summary>
        ''' Value is Double, while the amount columns of the DsProGenAc tables are Decimal;
        ''' FieldName is sent as text.
        ''' </summary>
        Public Sub SaveParamToACTrn(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal FieldName As String, ByVal Value As Double, ByVal IsFund As Boolean) Implements IAssetClassPricingService.SaveParamToACTrn
            Channel.SaveParamToACTrn(uFundCode, ValueDate, FieldName, Value, IsFund)
        End Sub

        ''' <summary>
        ''' Both the table and qPoolID are sent; sMesg comes back ByRef alongside the Boolean.
        ''' </summary>
        Public Function UpdateFundStrategy(ByVal StrategyDate As Date, ByVal DT As DsProGenAc.BoAAAACFundStrategyDataTable, ByVal qPoolID As String, ByRef sMesg As String) As Boolean Implements IAssetClassPricingService.UpdateFundStrategy
            Return Channel.UpdateFundStrategy(StrategyDate, DT, qPoolID, sMesg)
        End Function

        Public Sub UpdateuFund(ByVal DTUFund As DsProGenAc.aaAAAACFundSdfDataTable) Implements IAssetClassPricingService.UpdateuFund
            Channel.UpdateuFund(DTUFund)
        End Sub

        ''' <summary>
        ''' Sends the pricing table; sMesg comes back ByRef beside the Boolean result.
        ''' </summary>
        Public Function UpdateUnitNCapital(ByVal DT As DsProGenAc.BoAAAACUnitPricingTrnDataTable, ByRef sMesg As String) As Boolean Implements IAssetClassPricingService.UpdateUnitNCapital
            Return Channel.UpdateUnitNCapital(DT, sMesg)
        End Function

    End Class

End Namespace
