' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.TabNavigationPage.
Namespace DevExpress.XtraBars.Navigation
    Public Class TabNavigationPage
        Inherits NavigationPageBase
    End Class
End Namespace
