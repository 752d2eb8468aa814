' The shared client of the CALSAVOTranService service reference.
Partial Public Module FendarenServices
    Public CALSAVOTranService As RS_CALSAVOTran.CALSAVOTranServiceClient
End Module
