' The shared client of the RadarPortFolioService service reference.
Partial Public Module FendarenServices
    Public RadarPortFolioService As RS_RadarPortFolio.RadarPortFolioServiceClient
End Module
