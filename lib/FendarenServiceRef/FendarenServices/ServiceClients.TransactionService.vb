' The shared client of the TransactionService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public TransactionService As RS_Transaction.TransactionServiceClient
    End Module

End Namespace
