' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarButtonItem (a command that raises ItemClick).
Namespace DevExpress.XtraBars
    Public Class BarButtonItem
        Inherits BarItem

        Public Property ButtonStyle As BarButtonStyle = BarButtonStyle.Default
        Public Property Down As Boolean

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarButtonItemLink(Me)
        End Function
    End Class
End Namespace
