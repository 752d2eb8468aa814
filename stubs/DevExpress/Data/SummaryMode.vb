' Stand-in for the DevExpress grid suite's DevExpress.Data.SummaryMode.
Namespace DevExpress.Data
    Public Enum SummaryMode
        Mixed
        AllRows
        Selection
        Group
    End Enum
End Namespace
