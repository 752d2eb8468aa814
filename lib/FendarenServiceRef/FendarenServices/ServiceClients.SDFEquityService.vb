' The shared client of the SDFEquityService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFEquityService As RS_SDFEquity.SDFEquityServiceClient
    End Module

End Namespace
