' The shared client of the OmgeoService service reference.
Partial Public Module FendarenServices
    Public OmgeoService As RS_OmgeoAdapter.OmgeoServiceClient
End Module
