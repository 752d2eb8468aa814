' The shared client of the AutoWizardService service reference.
Partial Public Module FendarenServices
    Public AutoWizardService As RS_AutoWizard.AutoWizardServiceClient
End Module
