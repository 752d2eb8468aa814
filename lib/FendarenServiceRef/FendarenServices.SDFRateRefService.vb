' The shared client of the SDFRateRefService service reference.
Partial Public Module FendarenServices
    Public SDFRateRefService As RS_SDFRateRef.SDFRateRefServiceClient
End Module
