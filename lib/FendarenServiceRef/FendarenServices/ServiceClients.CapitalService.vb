' The shared client of the CapitalService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public CapitalService As RS_CapitalService.CapitalServiceClient
    End Module

End Namespace
