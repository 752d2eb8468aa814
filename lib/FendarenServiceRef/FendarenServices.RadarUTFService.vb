' The shared client of the RadarUTFService service reference.
Partial Public Module FendarenServices
    Public RadarUTFService As RS_RadarUTF.RadarUTFServiceClient
End Module
