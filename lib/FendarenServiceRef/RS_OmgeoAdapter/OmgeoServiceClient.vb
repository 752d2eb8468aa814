' Stand-in for the OmgeoService client of the RS_OmgeoAdapter service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_OmgeoAdapter

    Partial Public Class OmgeoServiceClient
        Inherits ClientBase(Of IOmgeoService)
        Implements IOmgeoService

        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function GetBlockReferences(ByVal ToArray As String, ByVal trdTyp As String, ByVal MachineName As String, ByVal IsTradeBlocked As Boolean, ByVal tradeType As String) As Boolean Implements IOmgeoService.GetBlockReferences
            Return Channel.GetBlockReferences(ToArray, trdTyp, MachineName, IsTradeBlocked, tradeType)
        End Function

        Public Function GetBondTrades(ByVal MF As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IOmgeoService.GetBondTrades
            Return Channel.GetBondTrades(MF)
        End Function

        Public Function GetEquityTrades(ByVal MF As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IOmgeoService.GetEquityTrades
            Return Channel.GetEquityTrades(MF)
        End Function

        Public Function IsSystemReady() As Boolean Implements IOmgeoService.IsSystemReady
            Return Channel.IsSystemReady()
        End Function

    End Class

End Namespace
