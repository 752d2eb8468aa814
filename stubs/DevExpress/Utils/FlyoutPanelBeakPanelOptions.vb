' Stand-in for the DevExpress WinForms suite: the beak options of a DevExpress.Utils.FlyoutPanel (kept, not drawn).
Imports System.Drawing

Namespace DevExpress.Utils
    Public Class FlyoutPanelBeakPanelOptions
        Public Property BackColor As Color = Color.Empty
    End Class
End Namespace
