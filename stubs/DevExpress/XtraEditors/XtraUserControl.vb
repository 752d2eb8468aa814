' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.XtraUserControl (a UserControl; skin settings kept, not drawn).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class XtraUserControl
        Inherits UserControl

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
    End Class
End Namespace
