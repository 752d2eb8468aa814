' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsLayout (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsLayout
        Public Property StoreAppearance As Boolean = True
        Public ReadOnly Property Columns As New GridOptionsLayoutColumns()
    End Class
End Namespace
