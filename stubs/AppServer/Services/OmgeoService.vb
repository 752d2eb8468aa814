' Stand-in for the application server's OmgeoService: answers from the in-memory store.
Imports FendarenServiceRef.RS_OmgeoAdapter

Namespace Services

    Partial Public Class OmgeoService
        Implements IOmgeoService

        Public Function GetBlockReferences(ByVal ToArray As String, ByVal trdTyp As String, ByVal MachineName As String, ByVal IsTradeBlocked As Boolean, ByVal tradeType As String) As Boolean Implements IOmgeoService.GetBlockReferences
            Return False
        End Function

        Public Function GetBondTrades(ByVal MF As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IOmgeoService.GetBondTrades
            Return Rows(New dsProBndFo.FoBndPositionTrnDataTable)
        End Function

        Public Function GetEquityTrades(ByVal MF As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IOmgeoService.GetEquityTrades
            Return Rows(New DsProEqtFo.FoEqtPositionTrnDataTable)
        End Function

        Public Function IsSystemReady() As Boolean Implements IOmgeoService.IsSystemReady
            Return False
        End Function

    End Class

End Namespace
