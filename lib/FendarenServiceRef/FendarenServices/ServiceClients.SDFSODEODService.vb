' The shared client of the SDFSODEODService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFSODEODService As RS_SDFSODEOD.SDFSODEODServiceClient
    End Module

End Namespace
