' Stand-in for the OmgeoService service contract of the RS_OmgeoAdapter service reference.
Imports System.ServiceModel

Namespace RS_OmgeoAdapter

    <ServiceContract()>
    Partial Public Interface IOmgeoService
        ''' <summary>
        ''' Returns a Boolean and also hands back isTradeBlocked through ByRef, so a caller gets two
        ''' results from one call.
        ''' </summary>
        <OperationContract()>
        Function GetBlockReferences(ByVal blockReferences As String(), ByVal tradeType As String, ByVal machineName As String, ByRef isTradeBlocked As Boolean, ByVal productType As String) As Boolean
        <OperationContract()>
        Function GetBondTrades(ByVal OmgeoFlag As String) As dsProBndFo.FoBndPositionTrnDataTable
        ''' <summary>
        ''' Takes the same OmgeoFlag string as GetBondTrades but returns the equity table type
        ''' instead of the bond one.
        ''' </summary>
        <OperationContract()>
        Function GetEquityTrades(ByVal OmgeoFlag As String) As DsProEqtFo.FoEqtPositionTrnDataTable
        <OperationContract()>
        Function IsSystemReady() As Boolean
    End Interface

End Namespace
