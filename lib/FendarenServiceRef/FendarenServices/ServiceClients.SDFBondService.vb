' The shared client of the SDFBondService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFBondService As RS_SDFBond.SDFBondServiceClient
    End Module

End Namespace
