' The shared client of the CommonService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public CommonService As RS_Common.CommonServiceClient
    End Module

End Namespace
