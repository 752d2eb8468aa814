' The shared client of the SDFGeneralService service reference.
Partial Public Module FendarenServices
    Public SDFGeneralService As RS_SDFGeneral.SDFGeneralServiceClient
End Module
