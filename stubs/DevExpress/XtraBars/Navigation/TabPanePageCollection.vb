' Stand-in for the DevExpress WinForms suite: the pages of a DevExpress.XtraBars.Navigation.TabPane.
Namespace DevExpress.XtraBars.Navigation
    Public Class TabPanePageCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavigationPageBase)

        Private ReadOnly m_Owner As TabPane

        Public Sub New(owner As TabPane)
            m_Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavigationPageBase)
            MyBase.InsertItem(index, item)
            If Not m_Owner.TabPages.Contains(item) Then m_Owner.TabPages.Add(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            m_Owner.TabPages.Remove(Me(index))
            MyBase.RemoveItem(index)
        End Sub

        Public Sub AddRange(pages As NavigationPageBase())
            For Each p In pages
                Add(p)
            Next
        End Sub
    End Class
End Namespace
