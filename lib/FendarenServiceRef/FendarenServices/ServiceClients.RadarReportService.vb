' The shared client of the RadarReportService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public RadarReportService As RS_RadarReport.RadarReportServiceClient
    End Module

End Namespace
