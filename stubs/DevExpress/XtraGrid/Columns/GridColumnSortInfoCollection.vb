' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection (the view's sorted columns).
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)

        Private ReadOnly m_View As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            m_View = view
        End Sub

        Public Sub AddRange(items As GridColumnSortInfo())
            For Each i In items
                Add(i)
            Next
        End Sub

        Public Sub ClearAndAddRange(items As GridColumnSortInfo(), groupCount As Integer)
            Clear()
            For n = 0 To items.Length - 1
                If n < groupCount AndAlso items(n).Column IsNot Nothing Then items(n).Column.GroupIndex = n
                Add(items(n))
            Next
        End Sub

        Public Overloads Function Add(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder) As GridColumnSortInfo
            Dim i As New GridColumnSortInfo(column, sortOrder)
            Add(i)
            Return i
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            If item.Column IsNot Nothing Then
                item.Column.SortIndex = Count - 1
                item.Column.SortOrderRaw = item.SortOrder
            End If
            If m_View IsNot Nothing Then m_View.SortChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each i In Me
                If i.Column IsNot Nothing Then
                    i.Column.SortOrderRaw = DevExpress.Data.ColumnSortOrder.None
                    i.Column.SortIndex = -1
                End If
            Next
            MyBase.ClearItems()
            If m_View IsNot Nothing Then m_View.SortChanged()
        End Sub
    End Class
End Namespace
