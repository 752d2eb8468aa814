' The shared client of the RadarLoanService service reference.
Partial Public Module FendarenServices
    Public RadarLoanService As RS_RadarLoan.RadarLoanServiceClient
End Module
