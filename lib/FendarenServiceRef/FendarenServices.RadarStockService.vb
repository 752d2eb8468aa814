' The shared client of the RadarStockService service reference.
Partial Public Module FendarenServices
    Public RadarStockService As RS_RadarStock.RadarStockServiceClient
End Module
