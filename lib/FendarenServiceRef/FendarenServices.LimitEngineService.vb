' The shared client of the LimitEngineService service reference.
Partial Public Module FendarenServices
    Public LimitEngineService As RS_LimitEngine.LimitEngineServiceClient
End Module
