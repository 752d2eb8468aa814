' Stand-in for the OmgeoService service contract of the RS_OmgeoAdapter service reference.
Imports System.ServiceModel

Namespace RS_OmgeoAdapter

    <ServiceContract()>
    Partial Public Interface IOmgeoService
        <OperationContract()>
        Function GetBlockReferences(ByVal ToArray As String, ByVal trdTyp As String, ByVal MachineName As String, ByVal IsTradeBlocked As Boolean, ByVal tradeType As String) As Boolean
        <OperationContract()>
        Function GetBondTrades(ByVal MF As String) As dsProBndFo.FoBndPositionTrnDataTable
        <OperationContract()>
        Function GetEquityTrades(ByVal MF As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function IsSystemReady() As Boolean
    End Interface

End Namespace
