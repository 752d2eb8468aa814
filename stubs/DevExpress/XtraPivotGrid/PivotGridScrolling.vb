' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridScrolling.
Namespace DevExpress.XtraPivotGrid
    Public Enum PivotGridScrolling
        CellsArea = 0
        Control = 1
    End Enum
End Namespace
