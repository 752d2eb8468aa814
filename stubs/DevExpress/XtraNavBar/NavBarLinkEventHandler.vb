' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarLinkEventHandler.
Namespace DevExpress.XtraNavBar
    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)
End Namespace
