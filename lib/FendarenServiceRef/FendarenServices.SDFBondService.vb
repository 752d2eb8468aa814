' The shared client of the SDFBondService service reference.
Partial Public Module FendarenServices
    Public SDFBondService As RS_SDFBond.SDFBondServiceClient
End Module
