' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotSortOrder.
Namespace DevExpress.XtraPivotGrid
    Public Enum PivotSortOrder
        Ascending = 0
        Descending = 1
    End Enum
End Namespace
