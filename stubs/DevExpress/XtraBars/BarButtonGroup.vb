' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarButtonGroup (items side by side; shown as a sub-menu).
Namespace DevExpress.XtraBars
    Public Class BarButtonGroup
        Inherits BarItem

        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Me)
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Sub AddItem(item As BarItem)
            ItemLinks.Add(item)
        End Sub
    End Class
End Namespace
