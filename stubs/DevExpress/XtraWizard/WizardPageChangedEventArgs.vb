' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageChangedEventArgs.
Namespace DevExpress.XtraWizard
    Public Class WizardPageChangedEventArgs
        Inherits WizardPageEventArgs

        Public Sub New(page As BaseWizardPage, direction As Direction)
            MyBase.New(page)
            Me.Direction = direction
        End Sub

        Public ReadOnly Property Direction As Direction
    End Class
End Namespace
