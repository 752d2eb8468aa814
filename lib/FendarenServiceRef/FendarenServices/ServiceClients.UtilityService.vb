' The shared client of the UtilityService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public UtilityService As RS_UtilityService.UtilityServiceClient
    End Module

End Namespace
