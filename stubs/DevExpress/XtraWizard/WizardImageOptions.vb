' Stand-in for the DevExpress WinForms suite: the image options of a DevExpress.XtraWizard.WizardControl (kept, not drawn).
Namespace DevExpress.XtraWizard
    Public Class WizardImageOptions
        Public Property Image As System.Drawing.Image
        Public Property ImageWidth As Integer
    End Class
End Namespace
