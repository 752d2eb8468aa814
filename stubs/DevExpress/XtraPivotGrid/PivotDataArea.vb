' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotDataArea.
Namespace DevExpress.XtraPivotGrid
    Public Enum PivotDataArea
        None = 0
        ColumnArea = 1
        RowArea = 2
    End Enum
End Namespace
