' The shared client of the LodgementService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public LodgementService As RS_Lodgement.LodgementServiceClient
    End Module

End Namespace
