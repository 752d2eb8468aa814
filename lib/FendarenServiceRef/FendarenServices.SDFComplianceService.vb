' The shared client of the SDFComplianceService service reference.
Partial Public Module FendarenServices
    Public SDFComplianceService As RS_SDFCompliance.SDFComplianceServiceClient
End Module
