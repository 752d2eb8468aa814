' The shared client of the CashService service reference.
Partial Public Module FendarenServices
    Public CashService As RS_CashService.CashServiceClient
End Module
