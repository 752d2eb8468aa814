' Stand-in for the DevExpress grid suite: which column settings a saved layout keeps (kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsLayoutColumns
        Public Property StoreAppearance As Boolean
        Public Property StoreAllOptions As Boolean
    End Class
End Namespace
