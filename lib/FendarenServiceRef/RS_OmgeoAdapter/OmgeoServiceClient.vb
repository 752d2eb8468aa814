' Stand-in for the OmgeoService client of the RS_OmgeoAdapter service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_OmgeoAdapter

    Partial Public Class OmgeoServiceClient
        Inherits ClientBase(Of IOmgeoService)
        Implements IOmgeoService

        ''' <summary>
        ''' Binding and endpoint address come from the caller. Each member below only forwards to
        ''' Channel, so exceptions from the channel reach the caller unchanged.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' isTradeBlocked is passed ByRef straight through, so the value from the service lands in
        ''' the caller's variable. If the caller passes a literal or other non-variable expression,
        ''' VB uses a temporary and the returned flag is lost.
        ''' </summary>
        Public Function GetBlockReferences(ByVal blockReferences As String(), ByVal tradeType As String, ByVal machineName As String, ByRef isTradeBlocked As Boolean, ByVal productType As String) As Boolean Implements IOmgeoService.GetBlockReferences
            Return Channel.GetBlockReferences(blockReferences, tradeType, machineName, isTradeBlocked, productType)
        End Function

        Public Function GetBondTrades(ByVal OmgeoFlag As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IOmgeoService.GetBondTrades
            Return Channel.GetBondTrades(OmgeoFlag)
        End Function

        Public Function GetEquityTrades(ByVal OmgeoFlag As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IOmgeoService.GetEquityTrades
            Return Channel.GetEquityTrades(OmgeoFlag)
        End Function

        ''' <summary>
        ''' Takes no arguments. An unreachable service or faulted channel raises an exception rather
        ''' than returning False.
        ''' </summary>
        Public Function IsSystemReady() As Boolean Implements IOmgeoService.IsSystemReady
            Return Channel.IsSystemReady()
        End Function

    End Class

End Namespace
