' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.XtraTabPageCollection (every page, shown or hidden).
Namespace DevExpress.XtraTab
    Public Class XtraTabPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)

        Private ReadOnly m_Owner As XtraTabControl

        Public Sub New(owner As XtraTabControl)
            m_Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            If Contains(item) Then Return
            MyBase.InsertItem(index, item)
            item.TabControl = m_Owner
            m_Owner.SyncPages()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim page As XtraTabPage = Me(index)
            MyBase.RemoveItem(index)
            If page.TabControl Is m_Owner Then page.TabControl = Nothing
            m_Owner.SyncPages()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each page In Me
                If page.TabControl Is m_Owner Then page.TabControl = Nothing
            Next
            MyBase.ClearItems()
            m_Owner.SyncPages()
        End Sub

        Friend Sub ForgetPage(page As XtraTabPage)
            Dim i As Integer = IndexOf(page)
            If i >= 0 Then MyBase.RemoveItem(i)
        End Sub

        Friend Sub AppendPage(page As XtraTabPage)
            MyBase.InsertItem(Count, page)
            page.TabControl = m_Owner
        End Sub

        Public Overloads Function Add(text As String) As XtraTabPage
            Dim page As New XtraTabPage() With {.Text = text}
            Add(page)
            Return page
        End Function

        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Public Overloads Function Remove(page As XtraTabPage) As Boolean
            Return MyBase.Remove(page)
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As XtraTabPage
            Get
                For Each p In Me
                    If p.Name = name Then Return p
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
