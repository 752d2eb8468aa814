' The shared client of the SDFDerService service reference.
Partial Public Module FendarenServices
    Public SDFDerService As RS_SDFDer.SDFDerServiceClient
End Module
