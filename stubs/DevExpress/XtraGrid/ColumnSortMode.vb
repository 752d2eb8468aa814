' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.ColumnSortMode.
Namespace DevExpress.XtraGrid
    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum
End Namespace
