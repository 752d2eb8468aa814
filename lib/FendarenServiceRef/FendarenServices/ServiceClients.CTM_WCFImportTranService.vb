' The shared client of the CTM_WCFImportTranService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public CTM_WCFImportTranService As CTM_WCFImportTran.CTM_WCFImportTranServiceClient
    End Module

End Namespace
