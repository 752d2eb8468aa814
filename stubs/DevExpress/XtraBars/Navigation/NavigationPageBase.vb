' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.NavigationPageBase (a page of a TabPane).
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Navigation
    Public Class NavigationPageBase
        Inherits TabPage

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property PageVisible As Boolean = True
    End Class
End Namespace
