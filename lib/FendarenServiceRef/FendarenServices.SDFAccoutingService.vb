' The shared client of the SDFAccoutingService service reference.
Partial Public Module FendarenServices
    Public SDFAccoutingService As RS_SDFAccounting.SDFAccoutingServiceClient
End Module
