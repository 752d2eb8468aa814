' The shared client of the CALSAVORateRefService service reference.
Partial Public Module FendarenServices
    Public CALSAVORateRefService As RS_CALSAVORateRef.CALSAVORateRefServiceClient
End Module
