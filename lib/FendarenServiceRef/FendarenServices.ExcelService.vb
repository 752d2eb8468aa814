' The shared client of the ExcelService service reference.
Partial Public Module FendarenServices
    Public ExcelService As RS_ExcelReport.ExcelServiceClient
End Module
