' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.NavButton.
Namespace DevExpress.XtraBars.Navigation
    Public Class NavButton
        Inherits NavElement

        Public Property IsMain As Boolean
    End Class
End Namespace
