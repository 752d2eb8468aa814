' The shared client of the SDFAccoutingService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFAccoutingService As RS_SDFAccounting.SDFAccoutingServiceClient
    End Module

End Namespace
