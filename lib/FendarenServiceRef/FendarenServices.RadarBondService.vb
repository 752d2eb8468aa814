' The shared client of the RadarBondService service reference.
Partial Public Module FendarenServices
    Public RadarBondService As RS_RadarBond.RadarBondServiceClient
End Module
