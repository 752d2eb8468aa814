' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridGroupSummaryItemCollection (a view's group summaries).
Namespace DevExpress.XtraGrid
    Public Class GridGroupSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridSummaryItem)

        Private ReadOnly m_View As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            m_View = view
        End Sub

        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            item.m_View = m_View
            MyBase.InsertItem(index, item)
        End Sub
    End Class
End Namespace
