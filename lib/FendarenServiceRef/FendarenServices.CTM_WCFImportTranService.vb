' The shared client of the CTM_WCFImportTranService service reference.
Partial Public Module FendarenServices
    Public CTM_WCFImportTranService As CTM_WCFImportTran.CTM_WCFImportTranServiceClient
End Module
