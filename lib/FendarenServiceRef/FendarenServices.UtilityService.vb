' The shared client of the UtilityService service reference.
Partial Public Module FendarenServices
    Public UtilityService As RS_UtilityService.UtilityServiceClient
End Module
