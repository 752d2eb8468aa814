' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardCommandButtonClickEventArgs (Handled stops the move).
Namespace DevExpress.XtraWizard
    Public Class WizardCommandButtonClickEventArgs
        Inherits WizardPageEventArgs

        Public Sub New(page As BaseWizardPage)
            MyBase.New(page)
        End Sub

        Public Property Handled As Boolean
    End Class
End Namespace
