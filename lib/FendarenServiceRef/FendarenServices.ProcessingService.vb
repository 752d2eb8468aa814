' The shared client of the ProcessingService service reference.
Partial Public Module FendarenServices
    Public ProcessingService As RS_ProcessingService.ProcessingServiceClient
End Module
