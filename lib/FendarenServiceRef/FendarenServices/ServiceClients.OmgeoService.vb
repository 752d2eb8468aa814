' The shared client of the OmgeoService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public OmgeoService As RS_OmgeoAdapter.OmgeoServiceClient
    End Module

End Namespace
