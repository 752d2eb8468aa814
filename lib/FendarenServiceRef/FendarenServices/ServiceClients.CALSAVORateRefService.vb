' The shared client of the CALSAVORateRefService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public CALSAVORateRefService As RS_CALSAVORateRef.CALSAVORateRefServiceClient
    End Module

End Namespace
