' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.ColumnGroupInterval.
Namespace DevExpress.XtraGrid
    Public Enum ColumnGroupInterval
        [Default]
        Value
        [Date]
        DateMonth
        DateYear
        DateRange
        Alphabetical
        DisplayText
    End Enum
End Namespace
