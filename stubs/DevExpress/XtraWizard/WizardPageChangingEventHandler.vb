' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageChangingEventHandler.
Namespace DevExpress.XtraWizard
    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)
End Namespace
