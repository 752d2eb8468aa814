' Stand-in for the application server's OmgeoService: answers from the in-memory store.
Imports FendarenServiceRef.RS_OmgeoAdapter

Namespace Services

    Partial Public Class OmgeoService
        Implements IOmgeoService

        Public Function GetBlockReferences(ByVal blockReferences As String(), ByVal tradeType As String, ByVal machineName As String, ByRef isTradeBlocked As Boolean, ByVal productType As String) As Boolean Implements IOmgeoService.GetBlockReferences
            isTradeBlocked = False
            Return True
        End Function

        Public Function GetBondTrades(ByVal OmgeoFlag As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IOmgeoService.GetBondTrades
            Return Rows(New dsProBndFo.FoBndPositionTrnDataTable, "OmgeoFlag", If(OmgeoFlag = "All", Nothing, OmgeoFlag))
        End Function

        Public Function GetEquityTrades(ByVal OmgeoFlag As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IOmgeoService.GetEquityTrades
            Return Rows(New DsProEqtFo.FoEqtPositionTrnDataTable, "OmgeoFlag", If(OmgeoFlag = "All", Nothing, OmgeoFlag))
        End Function

        Public Function IsSystemReady() As Boolean Implements IOmgeoService.IsSystemReady
            Return True
        End Function

    End Class

End Namespace
