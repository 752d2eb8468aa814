' The shared client of the RadarCashService service reference.
Partial Public Module FendarenServices
    Public RadarCashService As RS_RadarCash.RadarCashServiceClient
End Module
