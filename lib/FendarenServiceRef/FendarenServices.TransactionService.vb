' The shared client of the TransactionService service reference.
Partial Public Module FendarenServices
    Public TransactionService As RS_Transaction.TransactionServiceClient
End Module
