' The shared client of the SDFTranService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFTranService As RS_SDFTran.SDFTranServiceClient
    End Module

End Namespace
