' The shared client of the CTM_WCFService service reference.
Partial Public Module FendarenServices
    Public CTM_WCFService As CTM_WCF.CTM_WCFServiceClient
End Module
