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
        Public Property ErrorIconType As System.Windows.Forms.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.Error
    End Class
End Namespace
