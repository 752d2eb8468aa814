' The shared client of the SDFSODEODService service reference.
Partial Public Module FendarenServices
    Public SDFSODEODService As RS_SDFSODEOD.SDFSODEODServiceClient
End Module
