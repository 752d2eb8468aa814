' The shared client of the SDFCPService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFCPService As RS_SDFCP.SDFCPServiceClient
    End Module

End Namespace
