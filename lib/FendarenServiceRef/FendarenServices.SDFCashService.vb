' The shared client of the SDFCashService service reference.
Partial Public Module FendarenServices
    Public SDFCashService As RS_SDFCash.SDFCashServiceClient
End Module
