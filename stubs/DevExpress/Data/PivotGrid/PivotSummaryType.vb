' Stand-in for the DevExpress grid suite's DevExpress.Data.PivotGrid.PivotSummaryType.
Namespace DevExpress.Data.PivotGrid
    Public Enum PivotSummaryType
        Count
        Sum
        Min
        Max
        Average
        StdDev
        StdDevp
        Var
        Varp
        Custom
    End Enum
End Namespace
