' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardPageValidatingEventArgs.
Namespace DevExpress.XtraWizard
    Public Class WizardPageValidatingEventArgs
        Inherits EventArgs

        Public Sub New(direction As Direction)
            Me.Direction = direction
        End Sub

        Public ReadOnly Property Direction As Direction
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class
End Namespace
