' Stand-in for the DevExpress WinForms suite: the appearances of a DevExpress.XtraWizard.WizardControl (kept, not drawn).
Namespace DevExpress.XtraWizard
    Public Class WizardAppearanceCollection
        Public ReadOnly Property Page As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property PageTitle As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
