' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarSubItem (an item that opens a sub-menu of links).
Namespace DevExpress.XtraBars
    Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Me)
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Public Property ShowMenuCaption As Boolean
        Public ReadOnly Property MenuAppearance As New BarSubItemMenuAppearance()

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarSubItemLink(Me)
        End Function
    End Class
End Namespace
