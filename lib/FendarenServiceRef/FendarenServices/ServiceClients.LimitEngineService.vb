' The shared client of the LimitEngineService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public LimitEngineService As RS_LimitEngine.LimitEngineServiceClient
    End Module

End Namespace
