' The shared client of the CTM_WCFService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public CTM_WCFService As CTM_WCF.CTM_WCFServiceClient
    End Module

End Namespace
