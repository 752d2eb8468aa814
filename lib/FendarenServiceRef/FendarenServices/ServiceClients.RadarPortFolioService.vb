' The shared client of the RadarPortFolioService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public RadarPortFolioService As RS_RadarPortFolio.RadarPortFolioServiceClient
    End Module

End Namespace
