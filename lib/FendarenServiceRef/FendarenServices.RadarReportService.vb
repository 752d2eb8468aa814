' The shared client of the RadarReportService service reference.
Partial Public Module FendarenServices
    Public RadarReportService As RS_RadarReport.RadarReportServiceClient
End Module
