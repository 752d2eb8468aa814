' The shared client of the ExcelService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public ExcelService As RS_ExcelReport.ExcelServiceClient
    End Module

End Namespace
