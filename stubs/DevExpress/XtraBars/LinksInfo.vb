' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.LinksInfo (the designer's links, made into item links at once).
Namespace DevExpress.XtraBars
    Public Class LinksInfo
        Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)

        Private ReadOnly m_Links As BarItemLinkCollection

        Public Sub New(links As BarItemLinkCollection)
            m_Links = links
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As LinkPersistInfo)
            MyBase.InsertItem(index, item)
            If item.Item IsNot Nothing Then m_Links.Add(item.Item, item.BeginGroup)
        End Sub

        Public Sub AddRange(infos As LinkPersistInfo())
            For Each info In infos
                Add(info)
            Next
        End Sub
    End Class
End Namespace
