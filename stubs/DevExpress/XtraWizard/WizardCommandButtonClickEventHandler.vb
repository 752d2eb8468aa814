' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardCommandButtonClickEventHandler.
Namespace DevExpress.XtraWizard
    Public Delegate Sub WizardCommandButtonClickEventHandler(sender As Object, e As WizardCommandButtonClickEventArgs)
End Namespace
