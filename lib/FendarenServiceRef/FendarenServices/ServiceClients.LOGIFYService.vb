' The shared client of the LOGIFYService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public LOGIFYService As LOGIFY.LOGIFYServiceClient
    End Module

End Namespace
