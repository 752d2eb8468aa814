' The shared client of the SDFSystemService service reference.
Partial Public Module FendarenServices
    Public SDFSystemService As RS_SDFSystem.SDFSystemServiceClient
End Module
