' The shared client of the SDFDerService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFDerService As RS_SDFDer.SDFDerServiceClient
    End Module

End Namespace
