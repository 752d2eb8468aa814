' The shared client of the SecurityService service reference.
Partial Public Module FendarenServices
    Public SecurityService As RS_Security.SecurityServiceClient
End Module
