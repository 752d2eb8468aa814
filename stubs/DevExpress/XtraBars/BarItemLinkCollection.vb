' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItemLinkCollection.
Namespace DevExpress.XtraBars
    Public Class BarItemLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)

        Public Sub New()
        End Sub

        Public Sub New(linkedObject As Object)
            Me.LinkedObject = linkedObject
        End Sub

        ' What holds these links (a sub item, or the group's link collection); each link reports it.
        Friend Property LinkedObject As Object

        Protected Overrides Sub InsertItem(index As Integer, link As BarItemLink)
            MyBase.InsertItem(index, link)
            link.LinkedObject = If(LinkedObject, Me)
            If link.Item IsNot Nothing Then link.Item.Links.Add(link)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim link As BarItemLink = Me(index)
            MyBase.RemoveItem(index)
            If link.Item IsNot Nothing Then link.Item.Links.Remove(link)
        End Sub

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim link As BarItemLink = item.CreateLink()
            Add(link)
            Return link
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As BarItemLink = Add(item)
            link.BeginGroup = beginGroup
            Return link
        End Function

        Public Sub AddRange(newItems As BarItem())
            For Each x As BarItem In newItems
                Add(x)
            Next
        End Sub
    End Class
End Namespace
