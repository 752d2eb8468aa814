' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsData.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsData
        Public Property DataProcessingEngine As PivotDataProcessingEngine
    End Class
End Namespace
