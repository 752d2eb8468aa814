' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.BaseWizardPage (one page of a WizardControl).
Imports System.Windows.Forms

Namespace DevExpress.XtraWizard
    Public Class BaseWizardPage
        Inherits Panel

        Private m_AllowNext As Boolean = True
        Private m_AllowBack As Boolean = True

        Public Property AllowNext As Boolean
            Get
                Return m_AllowNext
            End Get
            Set(value As Boolean)
                m_AllowNext = value
                OwnerCommandsChanged()
            End Set
        End Property

        Public Property AllowBack As Boolean
            Get
                Return m_AllowBack
            End Get
            Set(value As Boolean)
                m_AllowBack = value
                OwnerCommandsChanged()
            End Set
        End Property

        ' The wizard's buttons follow the Allow settings of the page shown.
        Private Sub OwnerCommandsChanged()
            Dim w As WizardControl = TryCast(Parent, WizardControl)
            If w IsNot Nothing Then w.UpdateCommands()
        End Sub

        Public Event PageValidating As WizardPageValidatingEventHandler

        Friend Function ValidatePage(direction As Direction) As WizardPageValidatingEventArgs
            Dim e As New WizardPageValidatingEventArgs(direction)
            RaiseEvent PageValidating(Me, e)
            Return e
        End Function
    End Class
End Namespace
