' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbar.
Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
    End Class
End Namespace
