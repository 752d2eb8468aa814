' The shared client of the SDFCashService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFCashService As RS_SDFCash.SDFCashServiceClient
    End Module

End Namespace
