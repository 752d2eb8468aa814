' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageEventArgs (the page an event is about).
Namespace DevExpress.XtraWizard
    Public Class WizardPageEventArgs
        Inherits EventArgs

        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub

        Public Property Page As BaseWizardPage
    End Class
End Namespace
