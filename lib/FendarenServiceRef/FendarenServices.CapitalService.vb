' The shared client of the CapitalService service reference.
Partial Public Module FendarenServices
    Public CapitalService As RS_CapitalService.CapitalServiceClient
End Module
