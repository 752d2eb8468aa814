' The shared client of the LodgementService service reference.
Partial Public Module FendarenServices
    Public LodgementService As RS_Lodgement.LodgementServiceClient
End Module
