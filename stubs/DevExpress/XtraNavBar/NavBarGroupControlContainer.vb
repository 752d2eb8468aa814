' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarGroupControlContainer (a group's own controls).
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar
    Public Class NavBarGroupControlContainer
        Inherits Panel

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
