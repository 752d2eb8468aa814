' The shared client of the SDFRateRefService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFRateRefService As RS_SDFRateRef.SDFRateRefServiceClient
    End Module

End Namespace
