' The shared client of the AccountingService service reference.
Partial Public Module FendarenServices
    Public AccountingService As RS_Accounting.AccountingServiceClient
End Module
