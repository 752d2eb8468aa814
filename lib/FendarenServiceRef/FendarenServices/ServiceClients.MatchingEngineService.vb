' The shared client of the MatchingEngineService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public MatchingEngineService As RS_MatchingEngine.MatchingEngineServiceClient
    End Module

End Namespace
