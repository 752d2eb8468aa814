' The shared client of the SDFEquityService service reference.
Partial Public Module FendarenServices
    Public SDFEquityService As RS_SDFEquity.SDFEquityServiceClient
End Module
