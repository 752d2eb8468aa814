' The shared client of the AutoWizardService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public AutoWizardService As RS_AutoWizard.AutoWizardServiceClient
    End Module

End Namespace
