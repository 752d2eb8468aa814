' The shared client of the CommonService service reference.
Partial Public Module FendarenServices
    Public CommonService As RS_Common.CommonServiceClient
End Module
