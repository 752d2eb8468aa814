' The shared client of the SDFTranService service reference.
Partial Public Module FendarenServices
    Public SDFTranService As RS_SDFTran.SDFTranServiceClient
End Module
