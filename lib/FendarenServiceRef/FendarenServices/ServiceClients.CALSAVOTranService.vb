' The shared client of the CALSAVOTranService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public CALSAVOTranService As RS_CALSAVOTran.CALSAVOTranServiceClient
    End Module

End Namespace
