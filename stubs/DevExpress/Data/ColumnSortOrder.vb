' Stand-in for the DevExpress grid suite's DevExpress.Data.ColumnSortOrder.
Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace
