' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarSeparatorItem.
Namespace DevExpress.XtraNavBar
    Public Class NavBarSeparatorItem
        Inherits NavBarItem
    End Class
End Namespace
