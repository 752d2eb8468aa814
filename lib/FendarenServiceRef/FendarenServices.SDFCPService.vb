' The shared client of the SDFCPService service reference.
Partial Public Module FendarenServices
    Public SDFCPService As RS_SDFCP.SDFCPServiceClient
End Module
