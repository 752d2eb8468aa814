' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageChangingEventArgs (Page may be changed to redirect).
Namespace DevExpress.XtraWizard
    Public Class WizardPageChangingEventArgs
        Inherits WizardPageChangedEventArgs

        Public Sub New(page As BaseWizardPage, direction As Direction)
            MyBase.New(page, direction)
        End Sub

        Public Property Cancel As Boolean
    End Class
End Namespace
