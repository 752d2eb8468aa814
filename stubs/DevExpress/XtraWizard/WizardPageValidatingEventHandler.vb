' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageValidatingEventHandler.
Namespace DevExpress.XtraWizard
    Public Delegate Sub WizardPageValidatingEventHandler(sender As Object, e As WizardPageValidatingEventArgs)
End Namespace
