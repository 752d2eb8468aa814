' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.GridColumnSortInfo (a column and its sort order).
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public Property Column As GridColumn
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class
End Namespace
