' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.ColumnFilterType.
Namespace DevExpress.XtraGrid.Columns
    Public Enum ColumnFilterType
        Value
        Custom
        AdvancedFilter
    End Enum
End Namespace
