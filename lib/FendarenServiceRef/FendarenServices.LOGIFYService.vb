' The shared client of the LOGIFYService service reference.
Partial Public Module FendarenServices
    Public LOGIFYService As LOGIFY.LOGIFYServiceClient
End Module
