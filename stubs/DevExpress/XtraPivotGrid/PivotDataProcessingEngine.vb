' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotDataProcessingEngine.
Namespace DevExpress.XtraPivotGrid
    Public Enum PivotDataProcessingEngine
        [Default] = 0
        Legacy = 1
        LegacyOptimized = 2
        Optimized = 3
    End Enum
End Namespace
