' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItemLink (one place where an item is shown).
Namespace DevExpress.XtraBars
    Public Class BarItemLink
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property LinkedObject As Object

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class
End Namespace
