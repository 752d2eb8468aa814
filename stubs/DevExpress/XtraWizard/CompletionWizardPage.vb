' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.CompletionWizardPage (the last page).
Namespace DevExpress.XtraWizard
    Public Class CompletionWizardPage
        Inherits BaseWizardPage

        Public Property FinishText As String = ""
        Public Property ProceedText As String = ""
    End Class
End Namespace
