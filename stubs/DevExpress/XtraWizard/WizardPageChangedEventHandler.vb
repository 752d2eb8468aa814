' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageChangedEventHandler.
Namespace DevExpress.XtraWizard
    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)
End Namespace
