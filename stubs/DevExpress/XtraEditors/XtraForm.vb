' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.XtraForm (a Form; skin settings kept, not drawn).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public ReadOnly Property IconOptions As New FormIconOptions(Me)
        Public Property FormBorderEffect As FormBorderEffect
        Public Property AllowFormSkin As Boolean = True
        Public Property ShowMdiChildCaptionInParentTitle As Boolean
    End Class
End Namespace
