' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPage (an inner page with a description).
Namespace DevExpress.XtraWizard
    Public Class WizardPage
        Inherits BaseWizardPage

        Public Property DescriptionText As String = ""
    End Class
End Namespace
