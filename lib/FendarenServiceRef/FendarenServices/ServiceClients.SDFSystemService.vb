' The shared client of the SDFSystemService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFSystemService As RS_SDFSystem.SDFSystemServiceClient
    End Module

End Namespace
