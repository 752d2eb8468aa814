' The shared client of the RadarPropertyService service reference.
Partial Public Module FendarenServices
    Public RadarPropertyService As RS_RadarProperty.RadarPropertyServiceClient
End Module
