' The shared client of the CALSAVOSystemService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public CALSAVOSystemService As RS_CALSAVOSystem.CALSAVOSystemServiceClient
    End Module

End Namespace
