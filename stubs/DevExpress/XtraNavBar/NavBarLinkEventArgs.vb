' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarLinkEventArgs.
Namespace DevExpress.XtraNavBar
    Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
    End Class
End Namespace
