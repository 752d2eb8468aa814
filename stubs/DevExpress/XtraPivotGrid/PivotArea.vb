' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotArea.
Namespace DevExpress.XtraPivotGrid
    Public Enum PivotArea
        RowArea = 0
        ColumnArea = 1
        FilterArea = 2
        DataArea = 3
    End Enum
End Namespace
