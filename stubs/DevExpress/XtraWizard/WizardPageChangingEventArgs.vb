' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageChangingEventArgs (Page may be changed to redirect).
Namespace DevExpress.XtraWizard
    Public Class WizardPageChangingEventArgs
        Inherits WizardPageChangedEventArgs

        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            MyBase.New(prevPage, page, direction)
        End Sub

        Public Property Cancel As Boolean
    End Class
End Namespace
