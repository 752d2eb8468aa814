' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridColumnSummaryItemCollection (a column's summaries).
Namespace DevExpress.XtraGrid
    Public Class GridColumnSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSummaryItem)

        Private ReadOnly m_Column As DevExpress.XtraGrid.Columns.GridColumn

        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn)
            m_Column = column
        End Sub

        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(DirectCast(i, GridColumnSummaryItem))
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSummaryItem)
            item.m_Column = m_Column
            MyBase.InsertItem(index, item)
        End Sub
    End Class
End Namespace
