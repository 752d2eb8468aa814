' The shared client of the SDFGeneralService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFGeneralService As RS_SDFGeneral.SDFGeneralServiceClient
    End Module

End Namespace
