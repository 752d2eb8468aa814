' The shared client of the RadarDerivativeService service reference.
Partial Public Module FendarenServices
    Public RadarDerivativeService As RS_RadarDerivative.RadarDerivativeServiceClient
End Module
