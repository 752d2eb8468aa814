' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarItemLink.
Namespace DevExpress.XtraNavBar
    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As NavBarItem
        Public Property Visible As Boolean = True

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class
End Namespace
