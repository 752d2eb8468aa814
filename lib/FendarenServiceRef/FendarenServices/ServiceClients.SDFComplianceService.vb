' The shared client of the SDFComplianceService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFComplianceService As RS_SDFCompliance.SDFComplianceServiceClient
    End Module

End Namespace
