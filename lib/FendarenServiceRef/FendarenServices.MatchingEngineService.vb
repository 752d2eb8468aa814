' The shared client of the MatchingEngineService service reference.
Partial Public Module FendarenServices
    Public MatchingEngineService As RS_MatchingEngine.MatchingEngineServiceClient
End Module
