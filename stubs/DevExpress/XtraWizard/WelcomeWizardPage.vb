' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WelcomeWizardPage.
Namespace DevExpress.XtraWizard
    Public Class WelcomeWizardPage
        Inherits BaseWizardPage

        Public Property IntroductionText As String = ""
        Public Property ProceedText As String = ""
    End Class
End Namespace
