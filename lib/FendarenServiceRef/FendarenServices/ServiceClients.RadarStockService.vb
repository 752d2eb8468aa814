' The shared client of the RadarStockService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public RadarStockService As RS_RadarStock.RadarStockServiceClient
    End Module

End Namespace
