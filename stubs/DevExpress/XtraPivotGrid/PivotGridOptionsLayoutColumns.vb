' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsLayoutColumns.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsLayoutColumns
        Public Property StoreAllOptions As Boolean
    End Class
End Namespace
