' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.ColumnFilterMode.
Namespace DevExpress.XtraGrid
    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum
End Namespace
