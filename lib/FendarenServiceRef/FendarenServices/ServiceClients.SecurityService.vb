' The shared client of the SecurityService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SecurityService As RS_Security.SecurityServiceClient
    End Module

End Namespace
