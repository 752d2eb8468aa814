' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFormatRuleCollection.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFormatRuleCollection
        Inherits List(Of PivotGridFormatRule)
    End Class
End Namespace
