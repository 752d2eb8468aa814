' Stand-in for the DevExpress grid suite's DevExpress.Data.SummaryItemType.
Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
End Namespace
