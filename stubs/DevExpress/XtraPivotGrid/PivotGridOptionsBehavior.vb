' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsBehavior.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsBehavior
        Public Property HorizontalScrolling As PivotGridScrolling
    End Class
End Namespace
