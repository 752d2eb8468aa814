' The shared client of the CALSAVOSystemService service reference.
Partial Public Module FendarenServices
    Public CALSAVOSystemService As RS_CALSAVOSystem.CALSAVOSystemServiceClient
End Module
