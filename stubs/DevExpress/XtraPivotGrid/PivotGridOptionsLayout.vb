' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsLayout.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsLayout
        Public Property StoreAllOptions As Boolean
        Public ReadOnly Property Columns As New PivotGridOptionsLayoutColumns()
    End Class
End Namespace
